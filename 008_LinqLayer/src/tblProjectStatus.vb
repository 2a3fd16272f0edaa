' Maps each row of the dbo.tblProjectStatus table to an object that LINQ to SQL can query, track
' and save. Every column property works the same way: it compares the new value with the stored
' field, and only if they differ it raises PropertyChanging, stores the value, and then raises
' PropertyChanged with the property name. Two associations link a status to its relation rows, a
' one-to-many set, and to one valTblProjectStatuse row through fldStatusDescriptionID. Their
' setters and the set's attach and detach callbacks keep both ends and the key field in step.
' Concurrency rests on the rowversion column, because every other column opts out of update
' checks.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectStatus")>  _
Public Class tblProjectStatus
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance, built with an empty property name, goes with every PropertyChanging
	''' this class raises. Handlers therefore learn that something on the entity is about to change,
	''' but not which property, and no arguments are allocated per call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing fields hold column values exactly as the properties return them. Writing a field
	''' directly raises neither change event, so listeners are not told of the change.
	''' </summary>
	Private _fldStatusID As Integer
	
	Private _fldStatusLocationID As System.Nullable(Of Integer)
	
	Private _fldStatusDescriptionID As System.Nullable(Of Integer)
	
	Private _fldStatusEmployeeID As System.Nullable(Of Integer)
	
	Private _fldStatusBeginDate As System.Nullable(Of Date)
	
	Private _fldStatusEndDate As System.Nullable(Of Date)
	
	Private _fldStatusBeginTime As System.Nullable(Of Date)
	
	Private _fldStatusEndTime As System.Nullable(Of Date)
	
	Private _fldStatusNote As String
	
	Private _fldStatusCompleted As System.Nullable(Of Boolean)
	
	Private _fldStatusReminderOn As System.Nullable(Of Boolean)
	
	Private _fldStatusReminderUnit As System.Nullable(Of Integer)
	
	Private _fldStatusReminderValue As System.Nullable(Of Integer)
	
	Private _fldStatusXerox As System.Nullable(Of Boolean)
	
	Private _fldStatusReturnVersion As String
	
	Private _fldStatusPopup As System.Nullable(Of Boolean)
	
	Private _fldStatusTimeEstimate As System.Nullable(Of Double)
	
	Private _fldStatusTimeActual As System.Nullable(Of Double)
	
	Private _fldStatusCaseFlag As System.Nullable(Of Boolean)
	
	Private _fldSentToTimeCard As System.Nullable(Of Boolean)
	
	Private _fldStatusCompletedDate As System.Nullable(Of Date)
	
	Private _fldStatusCreatedByID As System.Nullable(Of Integer)
	
	Private _fldCreatedDate As System.Nullable(Of Date)
	
	Private _fldStatusCompletedBy As System.Nullable(Of Integer)
	
	Private _fldStatusBudgetDollars As System.Nullable(Of Decimal)
	
	Private _fldStatusBudgetHours As System.Nullable(Of Double)
	
	Private _fldStatusActualDollars As System.Nullable(Of Decimal)
	
	Private _fldPriority As System.Nullable(Of Integer)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	''' <summary>
	''' Holds the relation rows whose fldProjectStatusID matches this row's fldStatusID. It is
	''' created once in the constructor and is not reassigned anywhere in this class.
	''' </summary>
	Private _tblProjectStatusRelations As EntitySet(Of tblProjectStatusRelation)
	
	''' <summary>
	''' Holds the single description row matched through fldStatusDescriptionID. It starts empty, so
	''' HasLoadedOrAssignedValue stays false until LINQ to SQL loads it or the property setter
	''' assigns it.
	''' </summary>
	Private _valTblProjectStatuse As EntityRef(Of valTblProjectStatuse)
	
	Public Sub New()
		MyBase.New
		' The set receives this entity's attach and detach callbacks. Adding a relation row to it
		' points that row back at this status, and removing one clears that back reference.
		Me._tblProjectStatusRelations = New EntitySet(Of tblProjectStatusRelation)(AddressOf Me.attach_tblProjectStatusRelations, AddressOf Me.detach_tblProjectStatusRelations)
		' CType(Nothing, ...) yields the default, empty reference structure, so nothing is loaded
		' or assigned at construction.
		Me._valTblProjectStatuse = CType(Nothing,EntityRef(Of valTblProjectStatuse))
	End Sub
	
	''' <summary>
	''' Primary key filled by the database identity. AutoSync OnInsert copies the new value back
	''' after an insert, so a new entity reads 0 here until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusID() As Integer
		Get
			Return Me._fldStatusID
		End Get
		Set
			' Plain Integer comparison, so assigning the current value raises no events.
			If ((Me._fldStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldStatusID = value
				Me.SendPropertyChanged("fldStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusLocationID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusLocationID
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from 0. Changing Nothing to 0 therefore raises both events, while Nothing to Nothing
			' raises none.
			If (Me._fldStatusLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusLocationID = value
				Me.SendPropertyChanged("fldStatusLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusDescriptionID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusDescriptionID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusDescriptionID
		End Get
		Set
			If (Me._fldStatusDescriptionID.Equals(value) = false) Then
				' Once the description reference has been loaded or assigned, the raw key may not
				' change on its own, since it would then disagree with the referenced row. Callers
				' must set valTblProjectStatuse instead, which updates this key itself.
				If Me._valTblProjectStatuse.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldStatusDescriptionID = value
				Me.SendPropertyChanged("fldStatusDescriptionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusEmployeeID
		End Get
		Set
			If (Me._fldStatusEmployeeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusEmployeeID = value
				Me.SendPropertyChanged("fldStatusEmployeeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' DateTime equality compares ticks only, so a value that differs only in its Kind counts as
	''' unchanged and raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusBeginDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusBeginDate() As System.Nullable(Of Date)
		Get
			Return Me._fldStatusBeginDate
		End Get
		Set
			If (Me._fldStatusBeginDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusBeginDate = value
				Me.SendPropertyChanged("fldStatusBeginDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusEndDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusEndDate() As System.Nullable(Of Date)
		Get
			Return Me._fldStatusEndDate
		End Get
		Set
			If (Me._fldStatusEndDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusEndDate = value
				Me.SendPropertyChanged("fldStatusEndDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusBeginTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusBeginTime() As System.Nullable(Of Date)
		Get
			Return Me._fldStatusBeginTime
		End Get
		Set
			If (Me._fldStatusBeginTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusBeginTime = value
				Me.SendPropertyChanged("fldStatusBeginTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusEndTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusEndTime() As System.Nullable(Of Date)
		Get
			Return Me._fldStatusEndTime
		End Get
		Set
			If (Me._fldStatusEndTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusEndTime = value
				Me.SendPropertyChanged("fldStatusEndTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusNote", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusNote() As String
		Get
			Return Me._fldStatusNote
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally and
			' case-sensitively. "Note" to "note" counts as a change, Nothing to Nothing does not,
			' and Nothing differs from an empty string.
			If (String.Equals(Me._fldStatusNote, value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusNote = value
				Me.SendPropertyChanged("fldStatusNote")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCompleted() As System.Nullable(Of Boolean)
		Get
			Return Me._fldStatusCompleted
		End Get
		Set
			If (Me._fldStatusCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCompleted = value
				Me.SendPropertyChanged("fldStatusCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusReminderOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusReminderOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldStatusReminderOn
		End Get
		Set
			If (Me._fldStatusReminderOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusReminderOn = value
				Me.SendPropertyChanged("fldStatusReminderOn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusReminderUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusReminderUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusReminderUnit
		End Get
		Set
			If (Me._fldStatusReminderUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusReminderUnit = value
				Me.SendPropertyChanged("fldStatusReminderUnit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusReminderValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusReminderValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusReminderValue
		End Get
		Set
			If (Me._fldStatusReminderValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusReminderValue = value
				Me.SendPropertyChanged("fldStatusReminderValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusXerox", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusXerox() As System.Nullable(Of Boolean)
		Get
			Return Me._fldStatusXerox
		End Get
		Set
			If (Me._fldStatusXerox.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusXerox = value
				Me.SendPropertyChanged("fldStatusXerox")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check the 15-character width declared in DbType, so any length limit is
	''' enforced outside this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusReturnVersion", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusReturnVersion() As String
		Get
			Return Me._fldStatusReturnVersion
		End Get
		Set
			If (String.Equals(Me._fldStatusReturnVersion, value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusReturnVersion = value
				Me.SendPropertyChanged("fldStatusReturnVersion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusPopup", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusPopup() As System.Nullable(Of Boolean)
		Get
			Return Me._fldStatusPopup
		End Get
		Set
			If (Me._fldStatusPopup.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusPopup = value
				Me.SendPropertyChanged("fldStatusPopup")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusTimeEstimate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusTimeEstimate() As System.Nullable(Of Double)
		Get
			Return Me._fldStatusTimeEstimate
		End Get
		Set
			If (Me._fldStatusTimeEstimate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusTimeEstimate = value
				Me.SendPropertyChanged("fldStatusTimeEstimate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusTimeActual", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusTimeActual() As System.Nullable(Of Double)
		Get
			Return Me._fldStatusTimeActual
		End Get
		Set
			If (Me._fldStatusTimeActual.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusTimeActual = value
				Me.SendPropertyChanged("fldStatusTimeActual")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCaseFlag", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCaseFlag() As System.Nullable(Of Boolean)
		Get
			Return Me._fldStatusCaseFlag
		End Get
		Set
			If (Me._fldStatusCaseFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCaseFlag = value
				Me.SendPropertyChanged("fldStatusCaseFlag")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCompletedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCompletedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldStatusCompletedDate
		End Get
		Set
			If (Me._fldStatusCompletedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCompletedDate = value
				Me.SendPropertyChanged("fldStatusCompletedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCreatedByID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCreatedByID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusCreatedByID
		End Get
		Set
			If (Me._fldStatusCreatedByID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCreatedByID = value
				Me.SendPropertyChanged("fldStatusCreatedByID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusCompletedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusCompletedBy() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusCompletedBy
		End Get
		Set
			If (Me._fldStatusCompletedBy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusCompletedBy = value
				Me.SendPropertyChanged("fldStatusCompletedBy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusBudgetDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusBudgetDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldStatusBudgetDollars
		End Get
		Set
			' Decimal equality compares value, not scale. Changing 2.50 to 2.5 raises no events
			' and leaves the stored field at 2.50.
			If (Me._fldStatusBudgetDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusBudgetDollars = value
				Me.SendPropertyChanged("fldStatusBudgetDollars")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusBudgetHours() As System.Nullable(Of Double)
		Get
			Return Me._fldStatusBudgetHours
		End Get
		Set
			If (Me._fldStatusBudgetHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusBudgetHours = value
				Me.SendPropertyChanged("fldStatusBudgetHours")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusActualDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStatusActualDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldStatusActualDollars
		End Get
		Set
			If (Me._fldStatusActualDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStatusActualDollars = value
				Me.SendPropertyChanged("fldStatusActualDollars")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPriority", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPriority() As System.Nullable(Of Integer)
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
	
	''' <summary>
	''' Row version maintained by the database. IsVersion makes it the concurrency token for updates
	''' and deletes, and AutoSync Always refreshes it after every insert and update, so the value
	''' held here changes after each successful save.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			' Object.Equals handles Nothing on either side before deferring to Binary's own
			' comparison.
			If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: the rows in tblProjectStatusRelation whose fldProjectStatusID equals this
	''' row's fldStatusID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProjectStatus_tblProjectStatusRelation", Storage:="_tblProjectStatusRelations", ThisKey:="fldStatusID", OtherKey:="fldProjectStatusID")>  _
	Public Property tblProjectStatusRelations() As EntitySet(Of tblProjectStatusRelation)
		Get
			Return Me._tblProjectStatusRelations
		End Get
		Set
			' Assign replaces the contents of the existing set rather than swapping in the
			' caller's object. The attach and detach callbacks wired in the constructor therefore
			' keep running for the new members.
			Me._tblProjectStatusRelations.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Many-to-one link in which this side holds the key: fldStatusDescriptionID is matched against
	''' fldProjectStatusDescID on valTblProjectStatuse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblProjectStatuse_tblProjectStatus", Storage:="_valTblProjectStatuse", ThisKey:="fldStatusDescriptionID", OtherKey:="fldProjectStatusDescID", IsForeignKey:=true)>  _
	Public Property valTblProjectStatuse() As valTblProjectStatuse
		Get
			Return Me._valTblProjectStatuse.Entity
		End Get
		Set
			Dim previousValue As valTblProjectStatuse = Me._valTblProjectStatuse.Entity
			' The second test lets the first assignment through even when both sides are Nothing.
			' Setting Nothing on a never-loaded reference thus still marks it as assigned, which
			' then blocks raw edits of fldStatusDescriptionID.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._valTblProjectStatuse.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is emptied before this entity is removed from the old parent's
				' collection. Any call back into this setter with Nothing during that removal then
				' sees no change and returns, instead of looping.
				If (previousValue Is Nothing = false) Then
					Me._valTblProjectStatuse.Entity = Nothing
					previousValue.tblProjectStatus.Remove(Me)
				End If
				Me._valTblProjectStatuse.Entity = value
				If (value Is Nothing = false) Then
					' Adding to the new parent's collection keeps the reverse side in step. The
					' key is then written to the field rather than the property, because the
					' property setter would throw now that the reference is set. For example, a
					' parent whose fldProjectStatusDescID is 7 leaves fldStatusDescriptionID at 7,
					' and assigning Nothing clears it.
					value.tblProjectStatus.Add(Me)
					Me._fldStatusDescriptionID = CType(value.fldProjectStatusDescID,Integer)
				Else
					Me._fldStatusDescriptionID = CType(Nothing,System.Nullable(Of Integer))
				End If
				' Only the association's name is reported. No separate PropertyChanged is raised
				' for fldStatusDescriptionID, even though its value may have changed.
				Me.SendPropertyChanged("valTblProjectStatuse")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before each change with the shared empty arguments. The test on the event's backing
	''' delegate skips the call when no handler is subscribed, and Overridable lets a derived class
	''' add work around the notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Me.PropertyChangingEvent Is Nothing = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Builds new arguments carrying the property name on each call and is raised only after the
	''' field has been stored.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Me.PropertyChangedEvent Is Nothing = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Attach callback for the relation set. It announces a pending change on this status, then
	''' points the added row at this status through the row's own setter, which also copies
	''' fldStatusID into its fldProjectStatusID.
	''' </summary>
	Private Sub attach_tblProjectStatusRelations(ByVal entity As tblProjectStatusRelation)
		Me.SendPropertyChanging
		entity.tblProjectStatus = Me
	End Sub
	
	''' <summary>
	''' Detach callback: clears the removed row's back reference, and through that row's setter also
	''' empties its fldProjectStatusID.
	''' </summary>
	Private Sub detach_tblProjectStatusRelations(ByVal entity As tblProjectStatusRelation)
		Me.SendPropertyChanging
		entity.tblProjectStatus = Nothing
	End Sub
End Class
