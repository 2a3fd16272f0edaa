' Maps each row of dbo.tblProjectSessions to a LINQ to SQL entity that reports its own edits
' through INotifyPropertyChanging and INotifyPropertyChanged. Each mapped property setter does
' nothing when the new value equals the stored one. Otherwise it raises PropertyChanging, writes
' the field, then raises PropertyChanged, so a change tracker can record the original value before
' it is lost. The tblProject association and the fldProjectID foreign key are kept in step:
' assigning the association writes the key and moves this row between parent collections, while
' setting the key directly is refused once the association holds a value.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblProjectSessions")> _
Public Class tblProjectSession : Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no object is allocated per edit. Listeners therefore cannot tell from it which property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldProjectSessionID As Integer

    Private _fldProjectID As System.Nullable(Of Integer)

    Private _fldDescription As String

    Private _fldScheduleTypeID As System.Nullable(Of Integer)

    Private _fldScheduleLocationID As System.Nullable(Of Integer)

    Private _fldScheduleWorkCodeID As System.Nullable(Of Integer)

    Private _fldScheduleStatusCodeID As System.Nullable(Of Integer)

    Private _fldScheduleSubjectID As System.Nullable(Of Integer)

    Private _fldScheduleNotes As String

    Private _fldStaffAppointmentsCreated As System.Nullable(Of Boolean)

    Private _fldBillingRate As System.Nullable(Of Double)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' Holds the parent project row, and whether it has been loaded or assigned yet; the foreign
    ''' key in _fldProjectID must agree with it.
    ''' </summary>
    Private _tblProject As System.Data.Linq.EntityRef(Of tblProject)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so converting Nothing gives its default state with no entity
        ' loaded or assigned, which is what lets fldProjectID be set freely on a new object.
        Me._tblProject = CType(Nothing, System.Data.Linq.EntityRef(Of tblProject))
    End Sub

    ''' <summary>
    ''' The identity value is generated by the database and copied back into this property after an
    ''' insert. UpdateCheck.Never here and on the other columns leaves the rowversion column as the
    ''' only concurrency check.
    ''' </summary>
    <Column(Storage:="_fldProjectSessionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldProjectSessionID() As Integer
        Get
            Return Me._fldProjectSessionID
        End Get
        Set(ByVal value As Integer)
            ' An unchanged assignment returns early, so it raises no events and does not mark the
            ' entity as modified.
            If ((Me._fldProjectSessionID = value)  _
                        = false) Then
                ' Must come before the field write: the change notification is raised while the
                ' old value is still in place.
                Me.SendPropertyChanging
                Me._fldProjectSessionID = value
                Me.SendPropertyChanged("fldProjectSessionID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus 5 as
            ' different, so clearing an already empty key raises nothing.
            If (Me._fldProjectID.Equals(value) = false) Then
                ' Once the parent association is loaded or assigned, the key can only change
                ' through the tblProject property, which rewrites _fldProjectID itself; a direct
                ' set here throws instead.
                If Me._tblProject.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._fldProjectID = value
                Me.SendPropertyChanged("fldProjectID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDescription() As String
        Get
            Return Me._fldDescription
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing and an empty string count as different values and trigger a change.
            If (String.Equals(Me._fldDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._fldDescription = value
                Me.SendPropertyChanged("fldDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleTypeID = value
                Me.SendPropertyChanged("fldScheduleTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleLocationID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleLocationID = value
                Me.SendPropertyChanged("fldScheduleLocationID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleWorkCodeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleWorkCodeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleWorkCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleWorkCodeID = value
                Me.SendPropertyChanged("fldScheduleWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleStatusCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleStatusCodeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleStatusCodeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleStatusCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleStatusCodeID = value
                Me.SendPropertyChanged("fldScheduleStatusCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleSubjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleSubjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleSubjectID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleSubjectID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleSubjectID = value
                Me.SendPropertyChanged("fldScheduleSubjectID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleNotes() As String
        Get
            Return Me._fldScheduleNotes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldScheduleNotes, value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleNotes = value
                Me.SendPropertyChanged("fldScheduleNotes")
            End If
        End Set
    End Property

    <Column(Storage:="_fldStaffAppointmentsCreated", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldStaffAppointmentsCreated() As System.Nullable(Of Boolean)
        Get
            Return Me._fldStaffAppointmentsCreated
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldStaffAppointmentsCreated.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffAppointmentsCreated = value
                Me.SendPropertyChanged("fldStaffAppointmentsCreated")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBillingRate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldBillingRate() As System.Nullable(Of Double)
        Get
            Return Me._fldBillingRate
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Double.Equals treats NaN as equal to NaN, so reassigning NaN over NaN raises no
            ' events.
            If (Me._fldBillingRate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingRate = value
                Me.SendPropertyChanged("fldBillingRate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The rowversion is produced by the server and, with AutoSync.Always, read back after both
    ''' inserts and updates. It serves as the token for optimistic concurrency on updates.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", IsVersion:=true, IsDbGenerated:=true, CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side before deferring to Binary's own
            ' equality.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    <Association(Name:="tblProject_tblProjectSession", Storage:="_tblProject", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)> _
    Public Property tblProject() As tblProject
        Get
            Return Me._tblProject.Entity
        End Get
        Set(ByVal value As tblProject)
            ' Captured before the reference is overwritten so the old parent can still be detached
            ' afterwards.
            Dim previousValue As tblProject = Me._tblProject.Entity
            ' Also runs when the value is equal but nothing was ever loaded or assigned, so
            ' assigning Nothing to a fresh object still marks the association as assigned and
            ' clears the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before removing this row from the old parent's
                    ' collection, so this side no longer points at that parent during the removal.
                    Me._tblProject.Entity = Nothing
                    previousValue.tblProjectSessions.Remove(Me)
                End If
                Me._tblProject.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblProjectSessions.Add(Me)
                    ' Writes the backing field directly because the fldProjectID setter would
                    ' throw now that the association is assigned; no separate fldProjectID change
                    ' event is raised. For example, assigning a project whose fldProjectID is 12
                    ' sets this key to 12.
                    Me._fldProjectID = value.fldProjectID
                Else
                    ' Detaching from any parent leaves the foreign key empty rather than holding
                    ' the old project's ID.
                    Me._fldProjectID = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tblProject")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB creates behind the event; it is Nothing
        ' until a handler subscribes, in which case nothing is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            ' Unlike the changing notification, each call allocates new arguments so listeners
            ' learn which property changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
