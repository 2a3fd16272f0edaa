' Maps rows of dbo.tblRelationships, each holding up to two contact numbers and an optional
' relationship type. The row is tied to two parent objects: a tblContact through fldContact1 and a
' valTblBusinessRelationship through fldRelationshipTypeID. Each of those keys can be set as a
' plain number or through the matching reference property, and the two routes guard each other.
' Once a reference has been loaded or assigned, setting its key number throws, while setting the
' reference rewrites the key number itself. The reference setters also move this row between the
' parents' tblRelationships collections, so both ends of each association agree in memory before
' anything is submitted.
Option Strict On
Option Explicit On

Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.tblRelationships")> _
Partial Public Class tblRelationship
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared argument object is reused for every PropertyChanging notice, since no
    ''' property name is sent with it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldRelationshipID As Integer

    Private _fldContact1 As System.Nullable(Of Integer)

    Private _fldContact2 As System.Nullable(Of Integer)

    Private _fldRelationshipTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' EntityRef holds the parent for fldContact1 and can defer loading it through a DataContext;
    ''' HasLoadedOrAssignedValue becomes True once it is loaded or set, which the key setter checks.
    ''' </summary>
    Private _tblContact As EntityRef(Of tblContact)

    Private _valTblBusinessRelationship As EntityRef(Of valTblBusinessRelationship)
    ''' <summary>
    ''' EntityRef is a structure, so assigning Nothing resets both references to their default
    ''' state, with no value loaded or assigned.
    ''' </summary>
    Public Sub New()

        Me._tblContact = Nothing
        Me._valTblBusinessRelationship = Nothing

    End Sub

    ''' <summary>
    ''' The database generates this key on insert and AutoSync.OnInsert reads it back, so it stays 0
    ''' on a new object until submit.
    ''' </summary>
    <Column(Storage:="_fldRelationshipID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property fldRelationshipID() As Integer
        Get
            Return Me._fldRelationshipID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldRelationshipID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldRelationshipID = value
                Me.SendPropertyChanged("fldRelationshipID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContact1", DbType:="Int")> _
    Public Property fldContact1() As System.Nullable(Of Integer)
        Get
            Return Me._fldContact1
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldContact1.Equals(value) = False) Then
                ' Once the contact reference holds a value, changing only the number would leave
                ' key and reference naming different contacts; the exception makes callers set
                ' tblContact instead.
                If Me._tblContact.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldContact1 = value
                Me.SendPropertyChanged("fldContact1")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContact2", DbType:="Int")> _
    Public Property fldContact2() As System.Nullable(Of Integer)
        Get
            Return Me._fldContact2
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' fldContact2 has no reference property in this class, so it changes freely like any
            ' plain column.
            If (Me._fldContact2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldContact2 = value
                Me.SendPropertyChanged("fldContact2")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRelationshipTypeID", DbType:="Int")> _
    Public Property fldRelationshipTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldRelationshipTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldRelationshipTypeID.Equals(value) = False) Then
                ' Same guard as fldContact1: after valTblBusinessRelationship is loaded or
                ' assigned, the type number can only change through that reference.
                If Me._valTblBusinessRelationship.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldRelationshipTypeID = value
                Me.SendPropertyChanged("fldRelationshipTypeID")
            End If
        End Set
    End Property

    <Association(Name:="tblContact_tblRelationship", Storage:="_tblContact", ThisKey:="fldContact1", OtherKey:="fldContactID", IsForeignKey:=True)> _
    Public Property tblContact() As tblContact
        Get
            Return Me._tblContact.Entity
        End Get
        Set(ByVal value As tblContact)
            ' The current parent is captured first so it can be detached after PropertyChanging
            ' has been raised.
            Dim previousValue As tblContact = Me._tblContact.Entity
            ' The second test lets the first assignment run even when the value matches; setting
            ' Nothing on a new row still marks the reference as assigned, which then locks
            ' fldContact1 against direct changes.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblContact.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' Clearing the reference before the Remove call means this row no longer
                    ' points at the old contact while it is removed from that contact's
                    ' collection.
                    Me._tblContact.Entity = Nothing
                    previousValue.tblRelationships.Remove(Me)
                End If
                Me._tblContact.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.tblRelationships.Add(Me)
                    ' The field is written directly, not through fldContact1, whose guard would
                    ' throw now that the reference is assigned; a contact with fldContactID 12
                    ' leaves fldContact1 at 12.
                    Me._fldContact1 = New System.Nullable(Of Integer)(value.fldContactID)
                Else
                    ' Assigning Nothing empties the key, so the column is written as NULL on
                    ' submit.
                    Me._fldContact1 = New System.Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("tblContact")
            End If
        End Set
    End Property

    <Association(Name:="valTblBusinessRelationship_tblRelationship", Storage:="_valTblBusinessRelationship", ThisKey:="fldRelationshipTypeID", OtherKey:="fldBusinessRelationID", IsForeignKey:=True)> _
    Public Property valTblBusinessRelationship() As valTblBusinessRelationship
        Get
            Return Me._valTblBusinessRelationship.Entity
        End Get
        Set(ByVal value As valTblBusinessRelationship)
            ' Mirrors the tblContact setter: detach from the old type's collection, attach to the
            ' new one, then copy its fldBusinessRelationID into the type number.
            Dim previousValue As valTblBusinessRelationship = Me._valTblBusinessRelationship.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._valTblBusinessRelationship.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._valTblBusinessRelationship.Entity = Nothing
                    previousValue.tblRelationships.Remove(Me)
                End If
                Me._valTblBusinessRelationship.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.tblRelationships.Add(Me)
                    ' Written to the field for the same reason as fldContact1: a type whose key is
                    ' 4 leaves fldRelationshipTypeID at 4 without tripping the property's guard.
                    Me._fldRelationshipTypeID = New System.Nullable(Of Integer)(value.fldBusinessRelationID)
                Else
                    Me._fldRelationshipTypeID = New System.Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("valTblBusinessRelationship")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    End Class
