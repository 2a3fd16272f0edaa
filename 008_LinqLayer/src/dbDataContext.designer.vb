Option Strict On
Option Explicit On

Imports System
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.valTblScheduleColor")> _
Public Class valTblScheduleColor
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldScheduleColorID As Integer

    Private _fldScheduleColorDescription As String

    Private _fldScheduleColorNumber As System.Nullable(Of Integer)

    Private _fldCurrent As System.Nullable(Of Boolean)

    Private _fldPortalEventsCategoryID As System.Nullable(Of Integer)

    Private _fldPortalAction As System.Nullable(Of Integer)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _tblCalls As EntitySet(Of tblCall)

    Private _tblSchedules As EntitySet(Of tblSchedule)

    Private _tblToDos As EntitySet(Of tblToDo)

    Public Sub New()
        MyBase.New
        Me._tblCalls = New EntitySet(Of tblCall)(AddressOf Me.attach_tblCalls, AddressOf Me.detach_tblCalls)
        Me._tblSchedules = New EntitySet(Of tblSchedule)(AddressOf Me.attach_tblSchedules, AddressOf Me.detach_tblSchedules)
        Me._tblToDos = New EntitySet(Of tblToDo)(AddressOf Me.attach_tblToDos, AddressOf Me.detach_tblToDos)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleColorID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleColorID() As Integer
        Get
            Return Me._fldScheduleColorID
        End Get
        Set
            If ((Me._fldScheduleColorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleColorID = value
                Me.SendPropertyChanged("fldScheduleColorID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleColorDescription", DbType:="NVarChar(150)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleColorDescription() As String
        Get
            Return Me._fldScheduleColorDescription
        End Get
        Set
            If (String.Equals(Me._fldScheduleColorDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleColorDescription = value
                Me.SendPropertyChanged("fldScheduleColorDescription")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleColorNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldScheduleColorNumber() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleColorNumber
        End Get
        Set
            If (Me._fldScheduleColorNumber.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleColorNumber = value
                Me.SendPropertyChanged("fldScheduleColorNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set
            If (Me._fldCurrent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalEventsCategoryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPortalEventsCategoryID() As System.Nullable(Of Integer)
        Get
            Return Me._fldPortalEventsCategoryID
        End Get
        Set
            If (Me._fldPortalEventsCategoryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPortalEventsCategoryID = value
                Me.SendPropertyChanged("fldPortalEventsCategoryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalAction", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPortalAction() As System.Nullable(Of Integer)
        Get
            Return Me._fldPortalAction
        End Get
        Set
            If (Me._fldPortalAction.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPortalAction = value
                Me.SendPropertyChanged("fldPortalAction")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblCall", Storage:="_tblCalls", ThisKey:="fldScheduleColorID", OtherKey:="fldEventTypeID")> _
    Public Property tblCalls() As EntitySet(Of tblCall)
        Get
            Return Me._tblCalls
        End Get
        Set
            Me._tblCalls.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblSchedule", Storage:="_tblSchedules", ThisKey:="fldScheduleColorID", OtherKey:="fldScheduleTypeID")> _
    Public Property tblSchedules() As EntitySet(Of tblSchedule)
        Get
            Return Me._tblSchedules
        End Get
        Set
            Me._tblSchedules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblToDo", Storage:="_tblToDos", ThisKey:="fldScheduleColorID", OtherKey:="fldEventTypeID")> _
    Public Property tblToDos() As EntitySet(Of tblToDo)
        Get
            Return Me._tblToDos
        End Get
        Set
            Me._tblToDos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_tblCalls(ByVal entity As tblCall)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Me
    End Sub

    Private Sub detach_tblCalls(ByVal entity As tblCall)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Nothing
    End Sub

    Private Sub attach_tblSchedules(ByVal entity As tblSchedule)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Me
    End Sub

    Private Sub detach_tblSchedules(ByVal entity As tblSchedule)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Nothing
    End Sub

    Private Sub attach_tblToDos(ByVal entity As tblToDo)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Me
    End Sub

    Private Sub detach_tblToDos(ByVal entity As tblToDo)
        Me.SendPropertyChanging
        entity.valTblScheduleColor = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.valTblStates")> _
Public Class valTblState
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _StateID As Integer

    Private _State_Province As String

    Public Sub New()
        MyBase.New
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StateID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property StateID() As Integer
        Get
            Return Me._StateID
        End Get
        Set
            If ((Me._StateID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._StateID = value
                Me.SendPropertyChanged("StateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[State/Province]", Storage:="_State_Province", DbType:="NVarChar(30)")> _
    Public Property State_Province() As String
        Get
            Return Me._State_Province
        End Get
        Set
            If (String.Equals(Me._State_Province, value) = false) Then
                Me.SendPropertyChanging
                Me._State_Province = value
                Me.SendPropertyChanged("State_Province")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
