' Loads one business relationship type from the database by its ID and exposes its fields as
' read/write properties. Missing column values are replaced with defaults. Option Strict Off lets
' the untyped description property convert implicitly to its String field.
Option Strict Off
Public Class RelationshipType

    Private _RelationID As Integer
    Private _Desc As String = ""
    Private _SortOrder As Integer
    Private _Notes As String = ""
    Private _Current As Boolean = False
    Public Sub New(ByVal RelationshipTypeID As Integer)
        ' The data context is disposed at End Using. If no row matches, every field keeps its
        ' initial value, so SortOrder stays 0, not 1000.
        Using db As New OfficeToolsDataContext(GetSQLConnectionString)
            Dim qry = From x In db.valTblBusinessRelationships Where x.fldBusinessRelationID = RelationshipTypeID
            ' Each matching row overwrites the properties, so if several rows match, the last one
            ' wins.
            For Each iRel In qry
                Me.RelationID = iRel.fldBusinessRelationID
                Me.RelationDescription = nz(iRel.fldBusinessRelationDesc, "")
                Me.SortOrder = nz(iRel.fldSortOrder, 1000)
                Me.Notes = nz(iRel.fldNotes, "")
                Me.Current = nz(iRel.fldCurrent, False)
            Next
        End Using
    End Sub
    Public Property Current As Boolean
        Get
            Return _Current
        End Get
        Set(ByVal value As Boolean)
            _Current = value
        End Set
    End Property
    Public Property RelationID As Integer
        Get
            Return nz(_RelationID, 0)
        End Get
        Set(ByVal value As Integer)
            _RelationID = value
        End Set
    End Property
    ''' <summary>
    ''' With no As clause this property is Object, and the setter converts the value into the String
    ''' field.
    ''' </summary>
    Public Property RelationDescription
        Get
            Return nz(_Desc, "")
        End Get
        Set(ByVal value)
            _Desc = value
        End Set
    End Property
    Public Property SortOrder As Integer
        Get
            Return nz(_SortOrder, 1000)
        End Get
        Set(ByVal value As Integer)
            _SortOrder = value
        End Set
    End Property
    Public Property Notes As String
        Get
            Return nz(_Notes, "")
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

End Class
