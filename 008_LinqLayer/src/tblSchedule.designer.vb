Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping



<Table(Name:="dbo.tblSchedule")>  _
Public Class tblSchedule
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldScheduleID As Integer
	
	Private _fldScheduleContactID As Nullable(Of Integer)
	
	Private _fldScheduleEmployeeID As Nullable(Of Integer)
	
	Private _fldScheduleContactName As String
	
	Private _fldScheduleDate As Nullable(Of Date)
	
	Private _fldScheduleTime As Nullable(Of Date)
	
	Private _fldScheduleNotes As String
	
	Private _fldScheduleDuration As String
	
	Private _fldScheduleCompleted As Nullable(Of Boolean)
	
	Private _fldScheduleReminderOn As Nullable(Of Boolean)
	
	Private _fldScheduleReminderUnit As Nullable(Of Integer)
	
	Private _fldScheduleReminderValue As Nullable(Of Integer)
	
	Private _fldScheduleResults As String
	
	Private _fldScheduleCompletedDate As Nullable(Of Date)
	
	Private _fldScheduleDurationHr As Nullable(Of Integer)
	
	Private _fldScheduleDurationMin As Nullable(Of Integer)
	
	Private _fldScheduleProjectID As Nullable(Of Integer)
	
	Private _fldSchedulePosition As Nullable(Of Short)
	
	Private _fldScheduleConflict As Nullable(Of Boolean)
	
	Private _fldSchedulePopup As Nullable(Of Boolean)
	
	Private _fldScheduleReminderTime As Nullable(Of Date)
	
	Private _fldScheduleMaker As Nullable(Of Integer)
	
	Private _fldHistoryID As Nullable(Of Integer)
	
	Private _fldSentToTimeCard As Nullable(Of Boolean)
	
	Private _fldPrintClientReminder As Nullable(Of Boolean)
	
	Private _fldScheduleRecur As Nullable(Of Boolean)
	
	Private _fldScheduleRecurValue As Nullable(Of Integer)
	
	Private _fldSchedulePersonal As Nullable(Of Boolean)
	
	Private _fldScheduleMultipleID As Nullable(Of Integer)
	
	Private _fldCreatedDate As Nullable(Of Date)
	
	Private _IsArchived As Nullable(Of Boolean)
	
	Private _IsDeleted As Nullable(Of Boolean)
	
	Private _IsDirty As Nullable(Of Boolean)
	
	Private _IsNew As Nullable(Of Boolean)
	
	Private _IsPrivate As Nullable(Of Boolean)
	
	Private _UniqueID As Nullable(Of Integer)
	
	Private _fldActualHours As Nullable(Of Double)
	
	Private _fldBudgetHours As Nullable(Of Double)
	
	Private _fldActualMin As Nullable(Of Double)
	
	Private _fldCreatedTime As Nullable(Of Date)
	
	Private _fldCompletedTime As Nullable(Of Date)
	
	Private _fldStartTime As Nullable(Of Date)
	
	Private _fldStopTime As Nullable(Of Date)
	
	Private _fldDisplayAs As String
	
	Private _fldSchedulePhoneNumber As String
	
	Private _fldConfirmationCall As Nullable(Of Boolean)
	
	Private _fldScheduleTypeDesc As String
	
	Private _fldScheduleTypeColor As Nullable(Of Integer)
	
	Private _fldScheduleTypeID As Nullable(Of Integer)
	
	Private _fldScheduleConfirmed As Nullable(Of Boolean)
	
	Private _fldScheduleCancelled As Nullable(Of Boolean)
	
	Private _fldScheduleEditedStaffID As Nullable(Of Integer)
	
	Private _fldScheduleEditedDateTime As Nullable(Of Date)
	
	Private _fldScheduleConfirmedStaffID As Nullable(Of Integer)
	
	Private _fldScheduleConfirmedDateTime As Nullable(Of Date)
	
	Private _fldScheduleCompletedStaffID As Nullable(Of Integer)
	
	Private _fldTimeLineID As Nullable(Of Integer)
	
	Private _fldTimeLineDetailID As Nullable(Of Integer)
	
	Private _fldModifiedDate As Nullable(Of Date)
	
	Private _fldModifiedBy As Nullable(Of Integer)
	
	Private _fldConfirmedDate As Nullable(Of Date)
	
	Private _fldConfirmedBy As Nullable(Of Integer)
	
	Private _fldCancelledDate As Nullable(Of Date)
	
	Private _fldCancelledby As Nullable(Of Integer)
	
	Private _fldWorkCodeID As Nullable(Of Integer)
	
	Private _fldStatusCodeID As Nullable(Of Integer)
	
	Private _fldLocation As Nullable(Of Integer)
	
	Private _fldArrival As Nullable(Of Boolean)
	
	Private _fldArrivalTime As Nullable(Of Date)
	
	Private _fldScheduleRepeatID As Nullable(Of Integer)
	
	Private _fldSelector As Nullable(Of Integer)
	
	Private _fldErrorDescription As String
	
	Private _fldScheduleBegin As Nullable(Of Date)
	
	Private _fldScheduleEnd As Nullable(Of Date)
	
	Private _fldScheduleBeginTime As Nullable(Of Date)
	
	Private _fldScheduleEndTime As Nullable(Of Date)
	
	Private _fldScheduleDayOfWeek As Nullable(Of Short)
	
	Private _fldProjectSessionID As Nullable(Of Integer)
	
	Private _fldAudit As String
	
	Private _fldPortalStaffEventID As Nullable(Of Integer)
	
	Private _fldPortalContactEventID As Nullable(Of Integer)
	
	Private _fldSendEmailReminder As Nullable(Of Boolean)
	
	Private _fldSchedulePopupValue As Nullable(Of Integer)
	
	Private _fldSchedulePopupUnit As Nullable(Of Integer)
	
	Private _fldOutlookEntryID As String
	
	Private _fldPriority As Nullable(Of Integer)
	
	Private _fldOutlookDirty As Nullable(Of Boolean)
	
	Private _fldPortalClientDirty As Nullable(Of Boolean)
	
	Private _fldPortalStaffDirty As Nullable(Of Boolean)
	
	Private _fldOutlookLastModified As Nullable(Of Date)
	
	Private _SSMA_TimeStamp As Binary
	
	Private _valTblScheduleColor As EntityRef(Of valTblScheduleColor)
	
	Private _tblProject As EntityRef(Of tblProject)
	
	Private _tblEmployee As EntityRef(Of tblEmployee)
	
	Public Sub New()
		MyBase.New
		Me._valTblScheduleColor = New EntityRef(Of valTblScheduleColor)
		Me._tblProject = New EntityRef(Of tblProject)
		Me._tblEmployee = New EntityRef(Of tblEmployee)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleID() As Integer
		Get
			Return Me._fldScheduleID
		End Get
		Set
			If ((Me._fldScheduleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldScheduleID = value
				Me.SendPropertyChanged("fldScheduleID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleContactID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleContactID
		End Get
		Set
			If (Me._fldScheduleContactID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleContactID = value
				Me.SendPropertyChanged("fldScheduleContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleEmployeeID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleEmployeeID
		End Get
		Set
			If (Me._fldScheduleEmployeeID.Equals(value) = false) Then
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldScheduleEmployeeID = value
				Me.SendPropertyChanged("fldScheduleEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleContactName", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleContactName() As String
		Get
			Return Me._fldScheduleContactName
		End Get
		Set
			If (String.Equals(Me._fldScheduleContactName, value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleContactName = value
				Me.SendPropertyChanged("fldScheduleContactName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleDate() As Nullable(Of Date)
		Get
			Return Me._fldScheduleDate
		End Get
		Set
			If (Me._fldScheduleDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleDate = value
				Me.SendPropertyChanged("fldScheduleDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleTime
		End Get
		Set
			If (Me._fldScheduleTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleTime = value
				Me.SendPropertyChanged("fldScheduleTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleNotes() As String
		Get
			Return Me._fldScheduleNotes
		End Get
		Set
			If (String.Equals(Me._fldScheduleNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleNotes = value
				Me.SendPropertyChanged("fldScheduleNotes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDuration", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleDuration() As String
		Get
			Return Me._fldScheduleDuration
		End Get
		Set
			If (String.Equals(Me._fldScheduleDuration, value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleDuration = value
				Me.SendPropertyChanged("fldScheduleDuration")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleCompleted() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleCompleted
		End Get
		Set
			If (Me._fldScheduleCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleCompleted = value
				Me.SendPropertyChanged("fldScheduleCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleReminderOn() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleReminderOn
		End Get
		Set
			If (Me._fldScheduleReminderOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleReminderOn = value
				Me.SendPropertyChanged("fldScheduleReminderOn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleReminderUnit() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleReminderUnit
		End Get
		Set
			If (Me._fldScheduleReminderUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleReminderUnit = value
				Me.SendPropertyChanged("fldScheduleReminderUnit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleReminderValue() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleReminderValue
		End Get
		Set
			If (Me._fldScheduleReminderValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleReminderValue = value
				Me.SendPropertyChanged("fldScheduleReminderValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleResults", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleResults() As String
		Get
			Return Me._fldScheduleResults
		End Get
		Set
			If (String.Equals(Me._fldScheduleResults, value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleResults = value
				Me.SendPropertyChanged("fldScheduleResults")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleCompletedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleCompletedDate() As Nullable(Of Date)
		Get
			Return Me._fldScheduleCompletedDate
		End Get
		Set
			If (Me._fldScheduleCompletedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleCompletedDate = value
				Me.SendPropertyChanged("fldScheduleCompletedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDurationHr", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleDurationHr() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleDurationHr
		End Get
		Set
			If (Me._fldScheduleDurationHr.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleDurationHr = value
				Me.SendPropertyChanged("fldScheduleDurationHr")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDurationMin", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleDurationMin() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleDurationMin
		End Get
		Set
			If (Me._fldScheduleDurationMin.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleDurationMin = value
				Me.SendPropertyChanged("fldScheduleDurationMin")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleProjectID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleProjectID
		End Get
		Set
			If (Me._fldScheduleProjectID.Equals(value) = false) Then
				If Me._tblProject.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldScheduleProjectID = value
				Me.SendPropertyChanged("fldScheduleProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePosition", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePosition() As Nullable(Of Short)
		Get
			Return Me._fldSchedulePosition
		End Get
		Set
			If (Me._fldSchedulePosition.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePosition = value
				Me.SendPropertyChanged("fldSchedulePosition")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConflict", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleConflict() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleConflict
		End Get
		Set
			If (Me._fldScheduleConflict.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleConflict = value
				Me.SendPropertyChanged("fldScheduleConflict")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopup", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePopup() As Nullable(Of Boolean)
		Get
			Return Me._fldSchedulePopup
		End Get
		Set
			If (Me._fldSchedulePopup.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePopup = value
				Me.SendPropertyChanged("fldSchedulePopup")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleReminderTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleReminderTime
		End Get
		Set
			If (Me._fldScheduleReminderTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleReminderTime = value
				Me.SendPropertyChanged("fldScheduleReminderTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleMaker", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleMaker() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleMaker
		End Get
		Set
			If (Me._fldScheduleMaker.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleMaker = value
				Me.SendPropertyChanged("fldScheduleMaker")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHistoryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHistoryID() As Nullable(Of Integer)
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
	Public Property fldSentToTimeCard() As Nullable(Of Boolean)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrintClientReminder", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPrintClientReminder() As Nullable(Of Boolean)
		Get
			Return Me._fldPrintClientReminder
		End Get
		Set
			If (Me._fldPrintClientReminder.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPrintClientReminder = value
				Me.SendPropertyChanged("fldPrintClientReminder")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleRecur", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleRecur() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleRecur
		End Get
		Set
			If (Me._fldScheduleRecur.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleRecur = value
				Me.SendPropertyChanged("fldScheduleRecur")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleRecurValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleRecurValue() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleRecurValue
		End Get
		Set
			If (Me._fldScheduleRecurValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleRecurValue = value
				Me.SendPropertyChanged("fldScheduleRecurValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePersonal", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePersonal() As Nullable(Of Boolean)
		Get
			Return Me._fldSchedulePersonal
		End Get
		Set
			If (Me._fldSchedulePersonal.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePersonal = value
				Me.SendPropertyChanged("fldSchedulePersonal")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleMultipleID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleMultipleID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleMultipleID
		End Get
		Set
			If (Me._fldScheduleMultipleID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleMultipleID = value
				Me.SendPropertyChanged("fldScheduleMultipleID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCreatedDate() As Nullable(Of Date)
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
	Public Property IsArchived() As Nullable(Of Boolean)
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
	Public Property IsDeleted() As Nullable(Of Boolean)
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
	Public Property IsDirty() As Nullable(Of Boolean)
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
	Public Property IsNew() As Nullable(Of Boolean)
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
	Public Property IsPrivate() As Nullable(Of Boolean)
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
	Public Property UniqueID() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActualHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActualHours() As Nullable(Of Double)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldBudgetHours() As Nullable(Of Double)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActualMin", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActualMin() As Nullable(Of Double)
		Get
			Return Me._fldActualMin
		End Get
		Set
			If (Me._fldActualMin.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActualMin = value
				Me.SendPropertyChanged("fldActualMin")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCreatedTime() As Nullable(Of Date)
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
	Public Property fldCompletedTime() As Nullable(Of Date)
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
	Public Property fldStartTime() As Nullable(Of Date)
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
	Public Property fldStopTime() As Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDisplayAs", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDisplayAs() As String
		Get
			Return Me._fldDisplayAs
		End Get
		Set
			If (String.Equals(Me._fldDisplayAs, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDisplayAs = value
				Me.SendPropertyChanged("fldDisplayAs")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePhoneNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePhoneNumber() As String
		Get
			Return Me._fldSchedulePhoneNumber
		End Get
		Set
			If (String.Equals(Me._fldSchedulePhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePhoneNumber = value
				Me.SendPropertyChanged("fldSchedulePhoneNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldConfirmationCall", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldConfirmationCall() As Nullable(Of Boolean)
		Get
			Return Me._fldConfirmationCall
		End Get
		Set
			If (Me._fldConfirmationCall.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldConfirmationCall = value
				Me.SendPropertyChanged("fldConfirmationCall")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleTypeDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleTypeDesc() As String
		Get
			Return Me._fldScheduleTypeDesc
		End Get
		Set
			If (String.Equals(Me._fldScheduleTypeDesc, value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleTypeDesc = value
				Me.SendPropertyChanged("fldScheduleTypeDesc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleTypeColor", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleTypeColor() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleTypeColor
		End Get
		Set
			If (Me._fldScheduleTypeColor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleTypeColor = value
				Me.SendPropertyChanged("fldScheduleTypeColor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleTypeID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleTypeID
		End Get
		Set
			If (Me._fldScheduleTypeID.Equals(value) = false) Then
				If Me._valTblScheduleColor.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldScheduleTypeID = value
				Me.SendPropertyChanged("fldScheduleTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleConfirmed() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleConfirmed
		End Get
		Set
			If (Me._fldScheduleConfirmed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleConfirmed = value
				Me.SendPropertyChanged("fldScheduleConfirmed")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleCancelled", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleCancelled() As Nullable(Of Boolean)
		Get
			Return Me._fldScheduleCancelled
		End Get
		Set
			If (Me._fldScheduleCancelled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleCancelled = value
				Me.SendPropertyChanged("fldScheduleCancelled")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleEditedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleEditedStaffID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleEditedStaffID
		End Get
		Set
			If (Me._fldScheduleEditedStaffID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleEditedStaffID = value
				Me.SendPropertyChanged("fldScheduleEditedStaffID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleEditedDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleEditedDateTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleEditedDateTime
		End Get
		Set
			If (Me._fldScheduleEditedDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleEditedDateTime = value
				Me.SendPropertyChanged("fldScheduleEditedDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleConfirmedStaffID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleConfirmedStaffID
		End Get
		Set
			If (Me._fldScheduleConfirmedStaffID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleConfirmedStaffID = value
				Me.SendPropertyChanged("fldScheduleConfirmedStaffID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmedDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleConfirmedDateTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleConfirmedDateTime
		End Get
		Set
			If (Me._fldScheduleConfirmedDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleConfirmedDateTime = value
				Me.SendPropertyChanged("fldScheduleConfirmedDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleCompletedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleCompletedStaffID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleCompletedStaffID
		End Get
		Set
			If (Me._fldScheduleCompletedStaffID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleCompletedStaffID = value
				Me.SendPropertyChanged("fldScheduleCompletedStaffID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeLineID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTimeLineID() As Nullable(Of Integer)
		Get
			Return Me._fldTimeLineID
		End Get
		Set
			If (Me._fldTimeLineID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTimeLineID = value
				Me.SendPropertyChanged("fldTimeLineID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeLineDetailID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTimeLineDetailID() As Nullable(Of Integer)
		Get
			Return Me._fldTimeLineDetailID
		End Get
		Set
			If (Me._fldTimeLineDetailID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTimeLineDetailID = value
				Me.SendPropertyChanged("fldTimeLineDetailID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldModifiedDate() As Nullable(Of Date)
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
	Public Property fldModifiedBy() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldConfirmedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldConfirmedDate() As Nullable(Of Date)
		Get
			Return Me._fldConfirmedDate
		End Get
		Set
			If (Me._fldConfirmedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldConfirmedDate = value
				Me.SendPropertyChanged("fldConfirmedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldConfirmedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldConfirmedBy() As Nullable(Of Integer)
		Get
			Return Me._fldConfirmedBy
		End Get
		Set
			If (Me._fldConfirmedBy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldConfirmedBy = value
				Me.SendPropertyChanged("fldConfirmedBy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCancelledDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCancelledDate() As Nullable(Of Date)
		Get
			Return Me._fldCancelledDate
		End Get
		Set
			If (Me._fldCancelledDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCancelledDate = value
				Me.SendPropertyChanged("fldCancelledDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCancelledby", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCancelledby() As Nullable(Of Integer)
		Get
			Return Me._fldCancelledby
		End Get
		Set
			If (Me._fldCancelledby.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCancelledby = value
				Me.SendPropertyChanged("fldCancelledby")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldWorkCodeID() As Nullable(Of Integer)
		Get
			Return Me._fldWorkCodeID
		End Get
		Set
			If (Me._fldWorkCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldWorkCodeID = value
				Me.SendPropertyChanged("fldWorkCodeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCodeID() As Nullable(Of Integer)
		Get
			Return Me._fldStatusCodeID
		End Get
		Set
			If (Me._fldStatusCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCodeID = value
				Me.SendPropertyChanged("fldStatusCodeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLocation", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLocation() As Nullable(Of Integer)
		Get
			Return Me._fldLocation
		End Get
		Set
			If (Me._fldLocation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLocation = value
				Me.SendPropertyChanged("fldLocation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldArrival", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldArrival() As Nullable(Of Boolean)
		Get
			Return Me._fldArrival
		End Get
		Set
			If (Me._fldArrival.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldArrival = value
				Me.SendPropertyChanged("fldArrival")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldArrivalTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldArrivalTime() As Nullable(Of Date)
		Get
			Return Me._fldArrivalTime
		End Get
		Set
			If (Me._fldArrivalTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldArrivalTime = value
				Me.SendPropertyChanged("fldArrivalTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleRepeatID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleRepeatID() As Nullable(Of Integer)
		Get
			Return Me._fldScheduleRepeatID
		End Get
		Set
			If (Me._fldScheduleRepeatID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleRepeatID = value
				Me.SendPropertyChanged("fldScheduleRepeatID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSelector", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSelector() As Nullable(Of Integer)
		Get
			Return Me._fldSelector
		End Get
		Set
			If (Me._fldSelector.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSelector = value
				Me.SendPropertyChanged("fldSelector")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldErrorDescription() As String
		Get
			Return Me._fldErrorDescription
		End Get
		Set
			If (String.Equals(Me._fldErrorDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldErrorDescription = value
				Me.SendPropertyChanged("fldErrorDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleBegin", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleBegin() As Nullable(Of Date)
		Get
			Return Me._fldScheduleBegin
		End Get
		Set
			If (Me._fldScheduleBegin.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleBegin = value
				Me.SendPropertyChanged("fldScheduleBegin")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleEnd", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleEnd() As Nullable(Of Date)
		Get
			Return Me._fldScheduleEnd
		End Get
		Set
			If (Me._fldScheduleEnd.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleEnd = value
				Me.SendPropertyChanged("fldScheduleEnd")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleBeginTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleBeginTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleBeginTime
		End Get
		Set
			If (Me._fldScheduleBeginTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleBeginTime = value
				Me.SendPropertyChanged("fldScheduleBeginTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleEndTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleEndTime() As Nullable(Of Date)
		Get
			Return Me._fldScheduleEndTime
		End Get
		Set
			If (Me._fldScheduleEndTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleEndTime = value
				Me.SendPropertyChanged("fldScheduleEndTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDayOfWeek", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldScheduleDayOfWeek() As Nullable(Of Short)
		Get
			Return Me._fldScheduleDayOfWeek
		End Get
		Set
			If (Me._fldScheduleDayOfWeek.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldScheduleDayOfWeek = value
				Me.SendPropertyChanged("fldScheduleDayOfWeek")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectSessionID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectSessionID() As Nullable(Of Integer)
		Get
			Return Me._fldProjectSessionID
		End Get
		Set
			If (Me._fldProjectSessionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectSessionID = value
				Me.SendPropertyChanged("fldProjectSessionID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalStaffEventID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPortalStaffEventID() As Nullable(Of Integer)
		Get
			Return Me._fldPortalStaffEventID
		End Get
		Set
			If (Me._fldPortalStaffEventID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPortalStaffEventID = value
				Me.SendPropertyChanged("fldPortalStaffEventID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalContactEventID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPortalContactEventID() As Nullable(Of Integer)
		Get
			Return Me._fldPortalContactEventID
		End Get
		Set
			If (Me._fldPortalContactEventID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPortalContactEventID = value
				Me.SendPropertyChanged("fldPortalContactEventID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSendEmailReminder", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSendEmailReminder() As Nullable(Of Boolean)
		Get
			Return Me._fldSendEmailReminder
		End Get
		Set
			If (Me._fldSendEmailReminder.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSendEmailReminder = value
				Me.SendPropertyChanged("fldSendEmailReminder")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopupValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePopupValue() As Nullable(Of Integer)
		Get
			Return Me._fldSchedulePopupValue
		End Get
		Set
			If (Me._fldSchedulePopupValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePopupValue = value
				Me.SendPropertyChanged("fldSchedulePopupValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopupUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSchedulePopupUnit() As Nullable(Of Integer)
		Get
			Return Me._fldSchedulePopupUnit
		End Get
		Set
			If (Me._fldSchedulePopupUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSchedulePopupUnit = value
				Me.SendPropertyChanged("fldSchedulePopupUnit")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPriority", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPriority() As Nullable(Of Integer)
		Get
			Return Me._fldPriority
		End Get
		Set
			If (Me._fldPriority.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPriority = value
				Me.SendPropertyChanged("fldPriority")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldOutlookDirty() As Nullable(Of Boolean)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalClientDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPortalClientDirty() As Nullable(Of Boolean)
		Get
			Return Me._fldPortalClientDirty
		End Get
		Set
			If (Me._fldPortalClientDirty.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPortalClientDirty = value
				Me.SendPropertyChanged("fldPortalClientDirty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalStaffDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPortalStaffDirty() As Nullable(Of Boolean)
		Get
			Return Me._fldPortalStaffDirty
		End Get
		Set
			If (Me._fldPortalStaffDirty.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPortalStaffDirty = value
				Me.SendPropertyChanged("fldPortalStaffDirty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookLastModified", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldOutlookLastModified() As Nullable(Of Date)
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
	Public Property SSMA_TimeStamp() As Binary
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblSchedule", Storage:="_valTblScheduleColor", ThisKey:="fldScheduleTypeID", OtherKey:="fldScheduleColorID", IsForeignKey:=true)>  _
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
					previousValue.tblSchedules.Remove(Me)
				End If
				Me._valTblScheduleColor.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblSchedules.Add(Me)
					Me._fldScheduleTypeID = value.fldScheduleColorID
				Else
					Me._fldScheduleTypeID = Nothing
				End If
				Me.SendPropertyChanged("valTblScheduleColor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblSchedule", Storage:="_tblProject", ThisKey:="fldScheduleProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblSchedules.Remove(Me)
				End If
				Me._tblProject.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblSchedules.Add(Me)
					Me._fldScheduleProjectID = value.fldProjectID
				Else
					Me._fldScheduleProjectID = Nothing
				End If
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblSchedule", Storage:="_tblEmployee", ThisKey:="fldScheduleEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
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
					previousValue.tblSchedules.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblSchedules.Add(Me)
					Me._fldScheduleEmployeeID = value.fldEmployeeID
				Else
					Me._fldScheduleEmployeeID = Nothing
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
