' Wraps LINQ to SQL rows from the office tools database in plain objects. ContactRelationship
' turns one relationship record into the given contact, the contact on the other side and a
' relationship type. ContactType and EntityType expose typed properties over a lookup row and
' write edits straight into that row. ContactTypeManager loads every contact type row into itself
' as a list. ContactRelationship opens a short-lived data context for each query, while
' ContactTypeManager keeps its context in a field.
Imports System.Data.Linq

#Region "Contact Relations"


Public Class ContactRelationship
    Private _Contact1 As Contact
    Private _Contact2 As Contact
    Private _RelationType As RelationshipType

    ''' <summary>
    ''' Reads the tblRelationships rows whose fldRelationshipID equals RelationID. If several rows
    ''' match, each pass overwrites the fields, so the last row wins. If none match, all three
    ''' fields stay Nothing, and Contact2Name and RelationshipTypeDesc then have no object to read
    ''' from.
    ''' </summary>
    Public Sub New(ByVal RelationID As Integer, ByVal MainContact As Contact)
        Using OPDB As OfficeToolsDataContext = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        Dim RelatedContact As tblRelationship

        ' The query is deferred, so it runs when the loop below enumerates it, and that has to
        ' happen before End Using disposes the context.
        Dim RelationRecords = From x In OPDB.tblRelationships Where x.fldRelationshipID = RelationID


        For Each RelatedContact In RelationRecords
            Contact1 = MainContact
            ' Takes whichever side of the row is not the main contact. For a row with fldContact1
            ' = 5 and fldContact2 = 9 and a main contact with ID 9, the test fails and Contact2 is
            ' loaded from ID 5. If both sides hold the main contact's ID, Contact2 is loaded as
            ' that same contact.
            If RelatedContact.fldContact1 = MainContact.ContactID Then
                Contact2 = GetContactByID(RelatedContact.fldContact2)
            Else
                Contact2 = GetContactByID(RelatedContact.fldContact1)
            End If
            _RelationType = New RelationshipType(RelatedContact.fldRelationshipTypeID)
        Next
        End Using
    End Sub


    Public Property Contact1() As Contact
        Get
            Return _Contact1
        End Get
        Set(ByVal value As Contact)
            _Contact1 = value
        End Set
    End Property

    Public Property Contact2() As Contact
        Get
            Return _Contact2
        End Get
        Set(ByVal value As Contact)
            _Contact2 = value
        End Set
    End Property

    ''' <summary>
    ''' Depends on the constructor having set Contact2.
    ''' </summary>
    Public ReadOnly Property Contact2Name() As String
        Get
            Return Contact2.CompanyName
        End Get
    End Property

    Public ReadOnly Property RelationshipType() As RelationshipType
        Get
            Return _RelationType
        End Get
    End Property


    Public ReadOnly Property RelationshipTypeDesc() As String
        Get
            Return RelationshipType.RelationDescription
        End Get
    End Property

    ''' <summary>
    ''' Opens its own data context, separate from the constructor's. Returns a Contact built from
    ''' the first row with a matching fldContactID, or Nothing when no row matches. Returning from
    ''' inside the loop still disposes the context through Using.
    ''' </summary>
    Private Function GetContactByID(ByVal ContactID As Integer) As Contact
        Dim ContactRow As tblContact
        Dim Contact As Contact

        Using db As OfficeToolsDataContext = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

            Dim ContactRecords = From x In db.tblContacts Where x.fldContactID = ContactID

            For Each ContactRow In ContactRecords
                Contact = New Contact(ContactRow)
                Return Contact
            Next
        End Using
        Return Nothing
    End Function
End Class

#End Region

#Region "Contact types"

''' <summary>
''' Setters write into the wrapped valTblContactType row, so edits here change the row object this
''' was built from.
''' </summary>
Public Class ContactType
    Private _TypeTable As valTblContactType


    Public Sub New(ByVal type As valTblContactType)
        _TypeTable = type
    End Sub

    Public Property TypeTable() As valTblContactType
        Get
            Return _TypeTable
        End Get
        Set(ByVal value As valTblContactType)
            _TypeTable = value
        End Set
    End Property

    Public Property ContactTypeID() As Integer
        Get
            Return nz(TypeTable.fldContactTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            TypeTable.fldContactTypeID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(TypeTable.fldContactType, "")
        End Get
        Set(ByVal value As String)
            TypeTable.fldContactType = value
        End Set
    End Property

End Class

''' <summary>
''' Filled once, in the constructor, with every contact type row. The data context stays in db for
''' the manager's lifetime rather than being disposed.
''' </summary>
Public Class ContactTypeManager
    Inherits List(Of ContactType)
    Private db As OfficeToolsDataContext


    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim List = From x In db.valTblContactTypes Select x

        Dim row As valTblContactType
        Dim type As ContactType

        For Each row In List
            type = New ContactType(row)
            Add(type)
        Next

    End Sub

End Class
#End Region


#Region "Entity Types"

''' <summary>
''' Tracks edits: every setter, including EntityTable itself, sets HasChanged to True.
''' </summary>
Public Class EntityType
    Private _EntityTable As valTblEntityType
    Private _HasChanged As Boolean = False

    ''' <summary>
    ''' Both constructors assign through the EntityTable property, so HasChanged is already True
    ''' when construction ends. Set it back to False to detect only later edits.
    ''' </summary>
    Public Sub New()
        EntityTable = New valTblEntityType
    End Sub

    Public Sub New(ByVal Entity As valTblEntityType)
        EntityTable = Entity
    End Sub

    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            _HasChanged = value
        End Set
    End Property


    Public Property EntityTable() As valTblEntityType
        Get
            Return _EntityTable
        End Get
        Set(ByVal value As valTblEntityType)
            _EntityTable = value
            HasChanged = True
        End Set
    End Property

    Public Property EntityTypeID() As Integer
        Get
            Return nz(EntityTable.fldEntityTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            EntityTable.fldEntityTypeID = value
            HasChanged = True
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(EntityTable.fldEntityType, "")
        End Get

        Set(ByVal value As String)
            EntityTable.fldEntityType = value
            HasChanged = True
        End Set
    End Property

    Public Property EntityTypeType() As Integer
        Get
            Return nz(EntityTable.fldEntityTypeType, 0)
        End Get
        Set(ByVal value As Integer)
            EntityTable.fldEntityTypeType = value
            HasChanged = True
        End Set
    End Property

    Public Property EntityTypeNumber() As Integer
        Get
            Return nz(EntityTable.fldEntityTypeNumber, 0)
        End Get
        Set(ByVal value As Integer)
            EntityTable.fldEntityTypeNumber = value
            HasChanged = True
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return nz(EntityTable.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            EntityTable.fldCurrent = value
            HasChanged = True
        End Set
    End Property


End Class

#End Region
