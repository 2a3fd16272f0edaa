' Maps the dbo.valTblBusinessRelationships lookup table, whose rows describe relationship types
' with a description, a current flag, a sort order and notes. Each object also holds the set of
' tblRelationship rows that point to its type. That set is an EntitySet wired to two callbacks:
' adding a row sets the row's valTblBusinessRelationship reference to this object, and removing it
' clears that reference. The child's own reference setter in turn edits this set, so both sides
' stay in step. Every column is marked UpdateCheck.Never, leaving the rowversion column
' SSMA_TimeStamp to detect conflicting updates.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.valTblBusinessRelationships")> _
Partial Public Class valTblBusinessRelationship
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is reused for each PropertyChanging notice, since no property name
    ''' is sent.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldBusinessRelationID As Integer

    Private _fldBusinessRelationDesc As String

    Private _fldCurrent As System.Nullable(Of Boolean)

    Private _fldSortOrder As System.Nullable(Of Double)

    Private _fldNotes As String

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' The set is created once in the constructor and never replaced; the tblRelationships setter
    ''' copies into it instead, so its callbacks stay wired.
    ''' </summary>
    Private _tblRelationships As EntitySet(Of tblRelationship)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region
    Public Sub New()
        MyBase.New()
        ' The callbacks are wired before any row can be added, so every Add and Remove on the set
        ' reaches attach_tblRelationships or detach_tblRelationships.
        Me._tblRelationships = New EntitySet(Of tblRelationship)(AddressOf Me.attach_tblRelationships, AddressOf Me.detach_tblRelationships)
        OnCreated()
    End Sub

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the WHERE clause of UPDATE statements; the
    ''' version column takes over conflict detection.
    ''' </summary>
    <Column(Storage:="_fldBusinessRelationID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldBusinessRelationID() As Integer
        Get
            Return Me._fldBusinessRelationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldBusinessRelationID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldBusinessRelationID = value
                Me.SendPropertyChanged("fldBusinessRelationID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBusinessRelationDesc", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldBusinessRelationDesc() As String
        Get
            Return Me._fldBusinessRelationDesc
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldBusinessRelationDesc, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldBusinessRelationDesc = value
                Me.SendPropertyChanged("fldBusinessRelationDesc")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' A Nullable Boolean has three states; going from Nothing to False counts as a change
            ' and raises both events.
            If (Me._fldCurrent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSortOrder", DbType:="Float", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSortOrder() As System.Nullable(Of Double)
        Get
            Return Me._fldSortOrder
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._fldSortOrder.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property

    <Column(Storage:="_fldNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNotes() As String
        Get
            Return Me._fldNotes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldNotes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNotes = value
                Me.SendPropertyChanged("fldNotes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database writes a new rowversion on each insert and update, and AutoSync.Always reads it
    ''' back after both, so the next update is checked against the latest value.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals accepts Nothing on either side before deferring to Binary's own
            ' Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey and OtherKey pair this row's fldBusinessRelationID with each child's
    ''' fldRelationshipTypeID, so loading the set picks the relationships whose type number equals
    ''' this key.
    ''' </summary>
    <Association(Name:="valTblBusinessRelationship_tblRelationship", Storage:="_tblRelationships", ThisKey:="fldBusinessRelationID", OtherKey:="fldRelationshipTypeID")> _
    Public Property tblRelationships() As EntitySet(Of tblRelationship)
        Get
            Return Me._tblRelationships
        End Get
        Set(ByVal value As EntitySet(Of tblRelationship))
            ' Assign replaces the set's contents with those of value rather than swapping the set
            ' object, so the constructor's callbacks keep firing for the new rows.
            Me._tblRelationships.Assign(value)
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

    ''' <summary>
    ''' Runs when a row is added to the set. PropertyChanging flags this parent, then the child's
    ''' reference setter points it here and copies the key; with fldBusinessRelationID 4, the
    ''' child's fldRelationshipTypeID becomes 4.
    ''' </summary>
    Private Sub attach_tblRelationships(ByVal entity As tblRelationship)
        Me.SendPropertyChanging()
        entity.valTblBusinessRelationship = Me
    End Sub

    ''' <summary>
    ''' Runs when a row is removed; setting the child's reference to Nothing also empties its
    ''' fldRelationshipTypeID.
    ''' </summary>
    Private Sub detach_tblRelationships(ByVal entity As tblRelationship)
        Me.SendPropertyChanging()
        entity.valTblBusinessRelationship = Nothing
    End Sub
End Class
