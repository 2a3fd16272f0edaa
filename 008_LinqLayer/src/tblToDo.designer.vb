Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblToDos")>  _
Public Class tblToDo
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
    
    Private _fldToDoID As Integer
    
    Private _fldToDoContactID As System.Nullable(Of Integer)
    
    Private _fldToDoNotes As String
    
    Private _fldToDoSubject As String
    
    Private _fldToDoDate As System.Nullable(Of Date)
    
    Private _fldToDoTime As System.Nullable(Of Date)
    
    Private _fldToDoEmployeeID As System.Nullable(Of Integer)
    
    Private _fldToDoPriority As System.Nullable(Of Short)
    
    Private _fldToDoCompleted As System.Nullable(Of Boolean)
    
    Private _fldToDoFor As String
    
    Private _fldToDoDateCompleted As System.Nullable(Of Date)
    
    Private _fldToDoReminderOn As System.Nullable(Of Boolean)
    
    Private _fldToDoReminderUnit As System.Nullable(Of Integer)
    
    Private _fldToDoReminderValue As System.Nullable(Of Integer)
    
    Private _fldToDoResults As String
    
    Private _fldToDoProjectID As System.Nullable(Of Integer)
    
    Private _fldToDoNew As System.Nullable(Of Boolean)
    
    Private _fldToDoReminderDateTime As System.Nullable(Of Date)
    
    Private _fldToDoCreatedByID As System.Nullable(Of Integer)
    
    Private _fldToDoPopup As System.Nullable(Of Boolean)
    
    Private _fldToDoRecuring As System.Nullable(Of Boolean)
    
    Private _fldToDoMaker As System.Nullable(Of Integer)
    
    Private _fldHistoryID As System.Nullable(Of Integer)
    
    Private _fldSentToTimeCard As System.Nullable(Of Boolean)
    
    Private _fldCreatedDate As System.Nullable(Of Date)
    
    Private _IsArchived As System.Nullable(Of Boolean)
    
    Private _IsDeleted As System.Nullable(Of Boolean)
    
    Private _IsDirty As System.Nullable(Of Boolean)
    
    Private _IsNew As System.Nullable(Of Boolean)
    
    Private _IsPrivate As System.Nullable(Of Boolean)
    
    Private _UniqueID As System.Nullable(Of Integer)
    
    Private _fldBudgetHours As System.Nullable(Of Double)
    
    Private _fldActualHours As System.Nullable(Of Double)
    
    Private _fldCreatedTime As System.Nullable(Of Date)
    
    Private _fldCompletedTime As System.Nullable(Of Date)
    
    Private _fldStartTime As System.Nullable(Of Date)
    
    Private _fldStopTime As System.Nullable(Of Date)
    
    Private _fldSyncWithPalm As System.Nullable(Of Boolean)
    
    Private _fldToDoCreatedStaffID As System.Nullable(Of Integer)
    
    Private _fldToDoEditedStaffID As System.Nullable(Of Integer)
    
    Private _fldToDoCompletedStaffID As System.Nullable(Of Integer)
    
    Private _fldToDoEditedDateTime As System.Nullable(Of Date)
    
    Private _fldModifiedDate As System.Nullable(Of Date)
    
    Private _fldModifiedBy As System.Nullable(Of Integer)
    
    Private _fldCreatedBy As System.Nullable(Of Integer)
    
    Private _fldPhoneNumber As String
    
    Private _fldAudit As String
    
    Private _fldEventTypeID As System.Nullable(Of Integer)
    
    Private _fldOutlookEntryID As String
    
    Private _fldOutlookDirty As System.Nullable(Of Boolean)
    
    Private _fldOutlookLastModified As System.Nullable(Of Date)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    Private _valTblScheduleColor As EntityRef(Of valTblScheduleColor)
    
    Private _tblEmployee As EntityRef(Of tblEmployee)
    
    Private _tblContact As EntityRef(Of tblContact)
    
    Public Sub New()
        MyBase.New
        Me._valTblScheduleColor = New EntityRef(Of valTblScheduleColor)()
        Me._tblEmployee = New EntityRef(Of tblEmployee)()
        Me._tblContact = New EntityRef(Of tblContact)()
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoID() As Integer
        Get
            Return Me._fldToDoID
        End Get
        Set
            If ((Me._fldToDoID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldToDoID = value
                Me.SendPropertyChanged("fldToDoID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoContactID
        End Get
        Set
            If (Me._fldToDoContactID.Equals(value) = false) Then
                If Me._tblContact.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._fldToDoContactID = value
                Me.SendPropertyChanged("fldToDoContactID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoNotes() As String
        Get
            Return Me._fldToDoNotes
        End Get
        Set
            If (String.Equals(Me._fldToDoNotes, value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoNotes = value
                Me.SendPropertyChanged("fldToDoNotes")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoSubject", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoSubject() As String
        Get
            Return Me._fldToDoSubject
        End Get
        Set
            If (String.Equals(Me._fldToDoSubject, value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoSubject = value
                Me.SendPropertyChanged("fldToDoSubject")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoDate() As System.Nullable(Of Date)
        Get
            Return Me._fldToDoDate
        End Get
        Set
            If (Me._fldToDoDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoDate = value
                Me.SendPropertyChanged("fldToDoDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoTime() As System.Nullable(Of Date)
        Get
            Return Me._fldToDoTime
        End Get
        Set
            If (Me._fldToDoTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoTime = value
                Me.SendPropertyChanged("fldToDoTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoEmployeeID
        End Get
        Set
            If (Me._fldToDoEmployeeID.Equals(value) = false) Then
                If Me._tblEmployee.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._fldToDoEmployeeID = value
                Me.SendPropertyChanged("fldToDoEmployeeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoPriority", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoPriority() As System.Nullable(Of Short)
        Get
            Return Me._fldToDoPriority
        End Get
        Set
            If (Me._fldToDoPriority.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoPriority = value
                Me.SendPropertyChanged("fldToDoPriority")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoCompleted() As System.Nullable(Of Boolean)
        Get
            Return Me._fldToDoCompleted
        End Get
        Set
            If (Me._fldToDoCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoCompleted = value
                Me.SendPropertyChanged("fldToDoCompleted")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoFor", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoFor() As String
        Get
            Return Me._fldToDoFor
        End Get
        Set
            If (String.Equals(Me._fldToDoFor, value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoFor = value
                Me.SendPropertyChanged("fldToDoFor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoDateCompleted", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoDateCompleted() As System.Nullable(Of Date)
        Get
            Return Me._fldToDoDateCompleted
        End Get
        Set
            If (Me._fldToDoDateCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoDateCompleted = value
                Me.SendPropertyChanged("fldToDoDateCompleted")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoReminderOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoReminderOn() As System.Nullable(Of Boolean)
        Get
            Return Me._fldToDoReminderOn
        End Get
        Set
            If (Me._fldToDoReminderOn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoReminderOn = value
                Me.SendPropertyChanged("fldToDoReminderOn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoReminderUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoReminderUnit() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoReminderUnit
        End Get
        Set
            If (Me._fldToDoReminderUnit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoReminderUnit = value
                Me.SendPropertyChanged("fldToDoReminderUnit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoReminderValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoReminderValue() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoReminderValue
        End Get
        Set
            If (Me._fldToDoReminderValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoReminderValue = value
                Me.SendPropertyChanged("fldToDoReminderValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoResults", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoResults() As String
        Get
            Return Me._fldToDoResults
        End Get
        Set
            If (String.Equals(Me._fldToDoResults, value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoResults = value
                Me.SendPropertyChanged("fldToDoResults")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoProjectID
        End Get
        Set
            If (Me._fldToDoProjectID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoProjectID = value
                Me.SendPropertyChanged("fldToDoProjectID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoNew", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoNew() As System.Nullable(Of Boolean)
        Get
            Return Me._fldToDoNew
        End Get
        Set
            If (Me._fldToDoNew.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoNew = value
                Me.SendPropertyChanged("fldToDoNew")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoReminderDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoReminderDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldToDoReminderDateTime
        End Get
        Set
            If (Me._fldToDoReminderDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoReminderDateTime = value
                Me.SendPropertyChanged("fldToDoReminderDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoCreatedByID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoCreatedByID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoCreatedByID
        End Get
        Set
            If (Me._fldToDoCreatedByID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoCreatedByID = value
                Me.SendPropertyChanged("fldToDoCreatedByID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoPopup", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoPopup() As System.Nullable(Of Boolean)
        Get
            Return Me._fldToDoPopup
        End Get
        Set
            If (Me._fldToDoPopup.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoPopup = value
                Me.SendPropertyChanged("fldToDoPopup")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoRecuring", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoRecuring() As System.Nullable(Of Boolean)
        Get
            Return Me._fldToDoRecuring
        End Get
        Set
            If (Me._fldToDoRecuring.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoRecuring = value
                Me.SendPropertyChanged("fldToDoRecuring")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoMaker", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoMaker() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoMaker
        End Get
        Set
            If (Me._fldToDoMaker.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoMaker = value
                Me.SendPropertyChanged("fldToDoMaker")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHistoryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHistoryID() As System.Nullable(Of Integer)
        Get
            Return Me._fldHistoryID
        End Get
        Set
            If (Me._fldHistoryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHistoryID = value
                Me.SendPropertyChanged("fldHistoryID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSentToTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSentToTimeCard() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSentToTimeCard
        End Get
        Set
            If (Me._fldSentToTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSentToTimeCard = value
                Me.SendPropertyChanged("fldSentToTimeCard")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCreatedDate() As System.Nullable(Of Date)
        Get
            Return Me._fldCreatedDate
        End Get
        Set
            If (Me._fldCreatedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCreatedDate = value
                Me.SendPropertyChanged("fldCreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsArchived", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property IsArchived() As System.Nullable(Of Boolean)
        Get
            Return Me._IsArchived
        End Get
        Set
            If (Me._IsArchived.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsArchived = value
                Me.SendPropertyChanged("IsArchived")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDeleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me._IsDeleted
        End Get
        Set
            If (Me._IsDeleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsDeleted = value
                Me.SendPropertyChanged("IsDeleted")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property IsDirty() As System.Nullable(Of Boolean)
        Get
            Return Me._IsDirty
        End Get
        Set
            If (Me._IsDirty.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsDirty = value
                Me.SendPropertyChanged("IsDirty")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNew", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property IsNew() As System.Nullable(Of Boolean)
        Get
            Return Me._IsNew
        End Get
        Set
            If (Me._IsNew.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsNew = value
                Me.SendPropertyChanged("IsNew")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsPrivate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property IsPrivate() As System.Nullable(Of Boolean)
        Get
            Return Me._IsPrivate
        End Get
        Set
            If (Me._IsPrivate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IsPrivate = value
                Me.SendPropertyChanged("IsPrivate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UniqueID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property UniqueID() As System.Nullable(Of Integer)
        Get
            Return Me._UniqueID
        End Get
        Set
            If (Me._UniqueID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UniqueID = value
                Me.SendPropertyChanged("UniqueID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBudgetHours() As System.Nullable(Of Double)
        Get
            Return Me._fldBudgetHours
        End Get
        Set
            If (Me._fldBudgetHours.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBudgetHours = value
                Me.SendPropertyChanged("fldBudgetHours")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActualHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldActualHours() As System.Nullable(Of Double)
        Get
            Return Me._fldActualHours
        End Get
        Set
            If (Me._fldActualHours.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldActualHours = value
                Me.SendPropertyChanged("fldActualHours")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCreatedTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCreatedTime
        End Get
        Set
            If (Me._fldCreatedTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCreatedTime = value
                Me.SendPropertyChanged("fldCreatedTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompletedTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCompletedTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCompletedTime
        End Get
        Set
            If (Me._fldCompletedTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCompletedTime = value
                Me.SendPropertyChanged("fldCompletedTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStartTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStartTime() As System.Nullable(Of Date)
        Get
            Return Me._fldStartTime
        End Get
        Set
            If (Me._fldStartTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStartTime = value
                Me.SendPropertyChanged("fldStartTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStopTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStopTime() As System.Nullable(Of Date)
        Get
            Return Me._fldStopTime
        End Get
        Set
            If (Me._fldStopTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStopTime = value
                Me.SendPropertyChanged("fldStopTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSyncWithPalm", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSyncWithPalm() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSyncWithPalm
        End Get
        Set
            If (Me._fldSyncWithPalm.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSyncWithPalm = value
                Me.SendPropertyChanged("fldSyncWithPalm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoCreatedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoCreatedStaffID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoCreatedStaffID
        End Get
        Set
            If (Me._fldToDoCreatedStaffID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoCreatedStaffID = value
                Me.SendPropertyChanged("fldToDoCreatedStaffID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoEditedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoEditedStaffID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoEditedStaffID
        End Get
        Set
            If (Me._fldToDoEditedStaffID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoEditedStaffID = value
                Me.SendPropertyChanged("fldToDoEditedStaffID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoCompletedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoCompletedStaffID() As System.Nullable(Of Integer)
        Get
            Return Me._fldToDoCompletedStaffID
        End Get
        Set
            If (Me._fldToDoCompletedStaffID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoCompletedStaffID = value
                Me.SendPropertyChanged("fldToDoCompletedStaffID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldToDoEditedDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDoEditedDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldToDoEditedDateTime
        End Get
        Set
            If (Me._fldToDoEditedDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDoEditedDateTime = value
                Me.SendPropertyChanged("fldToDoEditedDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me._fldModifiedDate
        End Get
        Set
            If (Me._fldModifiedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldModifiedDate = value
                Me.SendPropertyChanged("fldModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldModifiedBy() As System.Nullable(Of Integer)
        Get
            Return Me._fldModifiedBy
        End Get
        Set
            If (Me._fldModifiedBy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldModifiedBy = value
                Me.SendPropertyChanged("fldModifiedBy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCreatedBy() As System.Nullable(Of Integer)
        Get
            Return Me._fldCreatedBy
        End Get
        Set
            If (Me._fldCreatedBy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCreatedBy = value
                Me.SendPropertyChanged("fldCreatedBy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPhoneNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPhoneNumber() As String
        Get
            Return Me._fldPhoneNumber
        End Get
        Set
            If (String.Equals(Me._fldPhoneNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPhoneNumber = value
                Me.SendPropertyChanged("fldPhoneNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAudit() As String
        Get
            Return Me._fldAudit
        End Get
        Set
            If (String.Equals(Me._fldAudit, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAudit = value
                Me.SendPropertyChanged("fldAudit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEventTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEventTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEventTypeID
        End Get
        Set
            If (Me._fldEventTypeID.Equals(value) = false) Then
                If Me._valTblScheduleColor.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._fldEventTypeID = value
                Me.SendPropertyChanged("fldEventTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookEntryID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookEntryID() As String
        Get
            Return Me._fldOutlookEntryID
        End Get
        Set
            If (String.Equals(Me._fldOutlookEntryID, value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookEntryID = value
                Me.SendPropertyChanged("fldOutlookEntryID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookDirty() As System.Nullable(Of Boolean)
        Get
            Return Me._fldOutlookDirty
        End Get
        Set
            If (Me._fldOutlookDirty.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookDirty = value
                Me.SendPropertyChanged("fldOutlookDirty")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookLastModified", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookLastModified() As System.Nullable(Of Date)
        Get
            Return Me._fldOutlookLastModified
        End Get
        Set
            If (Me._fldOutlookLastModified.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookLastModified = value
                Me.SendPropertyChanged("fldOutlookLastModified")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblToDo", Storage:="_valTblScheduleColor", ThisKey:="fldEventTypeID", OtherKey:="fldScheduleColorID", IsForeignKey:=true)>  _
    Public Property valTblScheduleColor() As valTblScheduleColor
        Get
            Return Me._valTblScheduleColor.Entity
        End Get
        Set
            Dim previousValue As valTblScheduleColor = Me._valTblScheduleColor.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._valTblScheduleColor.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._valTblScheduleColor.Entity = Nothing
                    previousValue.tblToDos.Remove(Me)
                End If
                Me._valTblScheduleColor.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblToDos.Add(Me)
                    Me._fldEventTypeID = value.fldScheduleColorID
                Else
                    Me._fldEventTypeID = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("valTblScheduleColor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblToDo", Storage:="_tblEmployee", ThisKey:="fldToDoEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
    Public Property tblEmployee() As tblEmployee
        Get
            Return Me._tblEmployee.Entity
        End Get
        Set
            Dim previousValue As tblEmployee = Me._tblEmployee.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tblEmployee.Entity = Nothing
                    previousValue.tblToDos.Remove(Me)
                End If
                Me._tblEmployee.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblToDos.Add(Me)
                    Me._fldToDoEmployeeID = value.fldEmployeeID
                Else
                    Me._fldToDoEmployeeID = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tblEmployee")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblToDo", Storage:="_tblContact", ThisKey:="fldToDoContactID", OtherKey:="fldContactID", IsForeignKey:=true)>  _
    Public Property tblContact() As tblContact
        Get
            Return Me._tblContact.Entity
        End Get
        Set
            Dim previousValue As tblContact = Me._tblContact.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblContact.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tblContact.Entity = Nothing
                    previousValue.tblToDos.Remove(Me)
                End If
                Me._tblContact.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblToDos.Add(Me)
                    Me._fldToDoContactID = value.fldContactID
                Else
                    Me._fldToDoContactID = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tblContact")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
