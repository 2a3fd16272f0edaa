' Maps one row of the dbo.tblProject table to an object that LINQ to SQL can query, track and
' write back. Each column property keeps its value in a private backing field. On a real change it
' raises PropertyChanging before the write and PropertyChanged after it, which is how a
' DataContext learns that the row needs an UPDATE. Every column is marked UpdateCheck.Never, so
' conflict detection rests on the rowversion column flagged IsVersion. Three foreign-key IDs are
' paired with EntityRef parent references and must be changed through those references once they
' are loaded or assigned. Seven EntitySet collections of child rows call back into attach and
' detach handlers that point each child at this project or away from it.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds the class to dbo.tblProject, so a DataContext builds its SELECT,
''' INSERT and UPDATE statements from the Column attributes below. Implementing
''' INotifyPropertyChanging lets LINQ to SQL copy a row's original values only when the first change
''' is announced, rather than snapshotting every row it loads. That is why each setter raises the
''' changing event before it writes the field.
''' </summary>
<Table(Name:="dbo.tblProject")>  _
Public Class tblProject
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single args object with an empty property name, held in a Shared field and reused by
	''' SendPropertyChanging for every property of every instance, so announcing a change allocates
	''' nothing. A PropertyChanging listener therefore learns that the object is about to change,
	''' but not which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds the identity key. On a new object it stays 0 until SubmitChanges inserts the row and
	''' the mapping reads the database-assigned value back into this field.
	''' </summary>
	Private _fldProjectID As Integer
	
	''' <summary>
	''' Backing field for the contact foreign key. It is written both by the fldProjectContactID
	''' setter and directly by the tblContact setter, which bypasses that property's guard.
	''' </summary>
	Private _fldProjectContactID As System.Nullable(Of Integer)
	
	Private _fldProjectLocationID As System.Nullable(Of Integer)
	
	Private _fldProjectDescriptionID As System.Nullable(Of Integer)
	
	Private _fldProjectDueDate As System.Nullable(Of Date)
	
	Private _fldProject1stExtentionDueDate As System.Nullable(Of Date)
	
	Private _fldProject2ndExtentionDueDate As System.Nullable(Of Date)
	
	Private _fldProjectEmployeeID As System.Nullable(Of Integer)
	
	Private _fldProjectCurrentStatusID As System.Nullable(Of Integer)
	
	Private _fldProjectCompleted As System.Nullable(Of Boolean)
	
	Private _fldProjectNote As String
	
	Private _fldProjectContact As String
	
	Private _fldProjectCompleteDate As System.Nullable(Of Date)
	
	Private _fldProjectType As System.Nullable(Of Short)
	
	Private _fldProjectYear As System.Nullable(Of Integer)
	
	Private _fldProjectAlias As String
	
	Private _fldProjectReceivedDate As System.Nullable(Of Date)
	
	''' <summary>
	''' The Storage string in this column's Column attribute names this field exactly, and LINQ to
	''' SQL fills it by that name when it materializes a row. Renaming the field without updating
	''' the attribute string breaks loading.
	''' </summary>
	Private _fldProjecStatustNotUnprocessedTaskListOn As System.Nullable(Of Boolean)
	
	Private _fldProjecStatustUnprocessedTaskListOn As System.Nullable(Of Boolean)
	
	Private _fldProjecStatustUnprocessedTaskListValue As System.Nullable(Of Short)
	
	Private _fldProjecStatustUnprocessedTaskListUnit As System.Nullable(Of Integer)
	
	Private _fldProjectEstimateTaskListOn As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimateTaskListUnit As System.Nullable(Of Integer)
	
	Private _fldProjectEstimateTaskListValue As System.Nullable(Of Short)
	
	Private _fldCurrentStatusRepID As System.Nullable(Of Integer)
	
	Private _fldCurrentStatusLocationID As System.Nullable(Of Integer)
	
	Private _fldProjectCaseFlag As System.Nullable(Of Boolean)
	
	Private _fldProjectNumber As System.Nullable(Of Integer)
	
	Private _fldProjectOpenedBy As System.Nullable(Of Integer)
	
	Private _fldProjectRemarks As String
	
	Private _fldProjectRateID As System.Nullable(Of Integer)
	
	Private _fldProjectRateDescription As String
	
	Private _fldProjectRate As System.Nullable(Of Decimal)
	
	Private _fldProjectCreatedByID As System.Nullable(Of Integer)
	
	Private _fldCreatedDate As System.Nullable(Of Date)
	
	Private _fldCourtCaseNumber As String
	
	Private _fldProjectEngagementID As System.Nullable(Of Integer)
	
	Private _fldContact As String
	
	Private _fldProjectBudgetHours As System.Nullable(Of Double)
	
	Private _fldProjectPopupValue As System.Nullable(Of Integer)
	
	Private _fldProjectPopupUnit As System.Nullable(Of Integer)
	
	Private _fldProjectStatusUnprocessedPopupOn As System.Nullable(Of Boolean)
	
	Private _fldProjectStatusUnprocessedPopupUnit As System.Nullable(Of Integer)
	
	Private _fldProjectStatusUnprocessedPopupValue As System.Nullable(Of Integer)
	
	Private _fldProjectEstimatePopupOn As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimatePopupUnit As System.Nullable(Of Integer)
	
	Private _fldProjectEstimatePopupValue As System.Nullable(Of Integer)
	
	Private _fldProjectStatusNotUnprocessedPopupOn As System.Nullable(Of Boolean)
	
	Private _fldHistoryID As System.Nullable(Of Integer)
	
	Private _fldCurrentStatusCreatedByID As System.Nullable(Of Integer)
	
	Private _fldModifiedDate As System.Nullable(Of Date)
	
	Private _fldModifiedBy As System.Nullable(Of Integer)
	
	Private _fldCreatedBy As System.Nullable(Of Integer)
	
	Private _fldProjectBudgetDollars As System.Nullable(Of Decimal)
	
	Private _fldProjectActualDollars As System.Nullable(Of Decimal)
	
	Private _fldProjectActualHours As System.Nullable(Of Double)
	
	Private _fldEstimateRetailDollars As System.Nullable(Of Decimal)
	
	Private _fldActualRetailDollars As System.Nullable(Of Decimal)
	
	Private _fldStaffEstimateHours As System.Nullable(Of Double)
	
	Private _fldProjectActivityListYellowPriceStaff As System.Nullable(Of Integer)
	
	Private _fldProjectActivityListYellowCostStaff As System.Nullable(Of Integer)
	
	Private _fldProjectActivityListRedPriceStaff As System.Nullable(Of Integer)
	
	Private _fldProjectActivityListRedCostStaff As System.Nullable(Of Integer)
	
	Private _fldProjectActivityListYellow As System.Nullable(Of Boolean)
	
	Private _fldProjectPopupReminderYellow As System.Nullable(Of Boolean)
	
	Private _fldProjectActivityListRed As System.Nullable(Of Boolean)
	
	Private _fldProjectPopupReminderRed As System.Nullable(Of Boolean)
	
	Private _fldProjectActivityListYellowHour As System.Nullable(Of Double)
	
	Private _fldProjectActivityListYellowCost As System.Nullable(Of Double)
	
	Private _fldProjectActivityListYellowPrice As System.Nullable(Of Double)
	
	Private _fldProjectPopupReminderYellowHour As System.Nullable(Of Double)
	
	Private _fldProjectPopupReminderYellowCost As System.Nullable(Of Double)
	
	Private _fldProjectPopupReminderYellowPrice As System.Nullable(Of Double)
	
	Private _fldProjectActivityListRedHour As System.Nullable(Of Double)
	
	Private _fldProjectActivityListRedCost As System.Nullable(Of Double)
	
	Private _fldProjectActivityListRedPrice As System.Nullable(Of Double)
	
	Private _fldProjectPopUpReminderRedHour As System.Nullable(Of Double)
	
	Private _fldProjectPopUpReminderRedCost As System.Nullable(Of Double)
	
	Private _fldProjectPopUpReminderRedPrice As System.Nullable(Of Double)
	
	Private _fldAudit As String
	
	Private _fldInvoiceID As System.Nullable(Of Integer)
	
	Private _fldPromisedDate As System.Nullable(Of Date)
	
	Private _fldActivityListDeliveryYellowAlert As System.Nullable(Of Integer)
	
	Private _fldActivityListDeliveryRedAlert As System.Nullable(Of Integer)
	
	Private _fldReminderDeliveryYellowAlert As System.Nullable(Of Integer)
	
	Private _fldReminderDeliveryRedAlert As System.Nullable(Of Integer)
	
	Private _fldHasTimers As System.Nullable(Of Boolean)
	
	Private _fldHasStaff As System.Nullable(Of Boolean)
	
	Private _fldHasNotes As System.Nullable(Of Boolean)
	
	Private _fldHoursAlertYellowDismissed As System.Nullable(Of Boolean)
	
	Private _fldHoursAlertRedDismissed As System.Nullable(Of Boolean)
	
	Private _fldCostAlertYellowDismissed As System.Nullable(Of Boolean)
	
	Private _fldCostAlertRedDismissed As System.Nullable(Of Boolean)
	
	Private _fldPriceAlertYellowDismissed As System.Nullable(Of Boolean)
	
	Private _fldPriceAlertRedDismissed As System.Nullable(Of Boolean)
	
	Private _fldDeliveryAlertYellowDismissed As System.Nullable(Of Boolean)
	
	Private _fldDeliveryAlertRedDismissed As System.Nullable(Of Boolean)
	
	Private _fldCreatedDateTime As System.Nullable(Of Date)
	
	Private _fldLastYearHours As System.Nullable(Of Integer)
	
	Private _fldLastYearCost As System.Nullable(Of Decimal)
	
	Private _fldLastYearDeliveryDifference As System.Nullable(Of Integer)
	
	Private _fldLastYearFee As System.Nullable(Of Decimal)
	
	Private _fldLastYearProjectID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Row version as read when the row was loaded or last saved. The database replaces it on each
	''' insert and update, and the mapping copies the new value back here, so it always reflects the
	''' last round trip rather than any local edit.
	''' </summary>
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _fldProjectReminderOn As System.Nullable(Of Boolean)
	
	Private _fldProjectReminderUnit As System.Nullable(Of Integer)
	
	Private _fldProjectReminderValue As System.Nullable(Of Integer)
	
	Private _fldProjectReRunNumber As System.Nullable(Of Short)
	
	Private _fldProjectEstimates As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimate1stQuarterDueDate As System.Nullable(Of Date)
	
	Private _fldProjectEstimate1stQuarterAssignedRepID As System.Nullable(Of Integer)
	
	Private _fldProjectEstimate2ndQuarterDueDate As System.Nullable(Of Date)
	
	Private _fldProjectEstimate2ndQuarterAssignedRepID As System.Nullable(Of Integer)
	
	Private _fldProjectEstimate3rdQuarterDueDate As System.Nullable(Of Date)
	
	Private _fldProjectEstimate3rdQuarterAssignedRepID As System.Nullable(Of Integer)
	
	Private _fldProjectEstimate4thQuarterDueDate As System.Nullable(Of Date)
	
	Private _fldProjectEstimate4thQuarterAssignedRepID As System.Nullable(Of Integer)
	
	Private _fldProjectPopup As System.Nullable(Of Boolean)
	
	Private _fldProjectCustDate As System.Nullable(Of Date)
	
	Private _fldProjectEstimate1stQuarter As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimate2ndQuarter As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimate3rdQuarter As System.Nullable(Of Boolean)
	
	Private _fldProjectEstimate4thQuarter As System.Nullable(Of Boolean)
	
	Private _fldTrackEstimate1 As System.Nullable(Of Boolean)
	
	Private _fldTrackEstimate2 As System.Nullable(Of Boolean)
	
	Private _fldTrackEstimate3 As System.Nullable(Of Boolean)
	
	Private _fldTrackEstimate4 As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Holds the single child description row whose fldProjectID matches this project's key. Unlike
	''' the three parent references further down, this side stores no foreign-key field of its own.
	''' </summary>
	Private _tblProjectDescriptions As EntityRef(Of tblProjectDescription)
	
	''' <summary>
	''' Each EntitySet from here down holds child rows whose key column points at fldProjectID. The
	''' constructor builds every set with attach and detach callbacks, so adding or removing a child
	''' also updates the child's reference back to this project.
	''' </summary>
	Private _tblProjectNotes As EntitySet(Of tblProjectNote)
	
	Private _tblProjectRates As EntitySet(Of tblProjectRate)
	
	Private _tblProjectSessions As EntitySet(Of tblProjectSession)
	
	Private _tblProjectStatusRelations As EntitySet(Of tblProjectStatusRelation)
	
	Private _tblSchedules As EntitySet(Of tblSchedule)
	
	Private _tblTimeCards As EntitySet(Of tblTimeCard)
	
	Private _tblProjectAssignStaffs As EntitySet(Of tblProjectAssignStaff)
	
	''' <summary>
	''' valTblProjectDescription, tblEmployee and tblContact are parent references whose keys live
	''' in this row: fldProjectDescriptionID, fldProjectEmployeeID and fldProjectContactID.
	''' </summary>
	Private _valTblProjectDescription As EntityRef(Of valTblProjectDescription)
	
	Private _tblEmployee As EntityRef(Of tblEmployee)
	
	Private _tblContact As EntityRef(Of tblContact)
	
	''' <summary>
	''' Creates every association holder up front, because LINQ to SQL materializes rows through
	''' this parameterless constructor and the association getters use these fields without a null
	''' check. A fresh EntityRef reports HasLoadedOrAssignedValue as False, so the foreign-key
	''' setters accept any ID until a parent is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._tblProjectDescriptions = New EntityRef(Of tblProjectDescription)
		' The two delegates are the onAdd and onRemove callbacks of the set. EntitySet calls them
		' for each note added or removed, including the adds and removes performed by Assign in
		' the tblProjectNotes setter.
		Me._tblProjectNotes = New EntitySet(Of tblProjectNote)(AddressOf Me.attach_tblProjectNotes, AddressOf Me.detach_tblProjectNotes)
		Me._tblProjectRates = New EntitySet(Of tblProjectRate)(AddressOf Me.attach_tblProjectRates, AddressOf Me.detach_tblProjectRates)
		Me._tblProjectSessions = New EntitySet(Of tblProjectSession)(AddressOf Me.attach_tblProjectSessions, AddressOf Me.detach_tblProjectSessions)
		Me._tblProjectStatusRelations = New EntitySet(Of tblProjectStatusRelation)(AddressOf Me.attach_tblProjectStatusRelations, AddressOf Me.detach_tblProjectStatusRelations)
		Me._tblSchedules = New EntitySet(Of tblSchedule)(AddressOf Me.attach_tblSchedules, AddressOf Me.detach_tblSchedules)
		Me._tblTimeCards = New EntitySet(Of tblTimeCard)(AddressOf Me.attach_tblTimeCards, AddressOf Me.detach_tblTimeCards)
		' Each set is bound to its own pair of handlers, so a new child collection needs both a
		' new pair of attach and detach methods and a line here. Without them, adding a child
		' would leave its project reference unset.
		Me._tblProjectAssignStaffs = New EntitySet(Of tblProjectAssignStaff)(AddressOf Me.attach_tblProjectAssignStaffs, AddressOf Me.detach_tblProjectAssignStaffs)
		Me._valTblProjectDescription = New EntityRef(Of valTblProjectDescription)
		Me._tblEmployee = New EntityRef(Of tblEmployee)
		' The three parent references start empty. Once one is assigned or loaded, its matching ID
		' property refuses direct changes.
		Me._tblContact = New EntityRef(Of tblContact)
	End Sub
	
	''' <summary>
	''' The key is generated by the database (IDENTITY), so it is left out of the INSERT.
	''' AutoSync.OnInsert copies the new value into _fldProjectID afterwards, and the child sets
	''' then use that value as their key. UpdateCheck.Never keeps the key out of the conflict check,
	''' which relies on SSMA_TimeStamp instead.
	''' </summary>
	<Column(Storage:="_fldProjectID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectID() As Integer
		Get
			Return Me._fldProjectID
		End Get
		Set
			' A plain Integer comparison, since the key is not nullable. Assigning the current
			' value, for example 42 over 42, raises neither event, so listeners and the change
			' tracker see nothing.
			If ((Me._fldProjectID = value)  _
						= false) Then
				' The changing event fires before the field is written so the change tracker can
				' copy the original value first. If the write came first, the copy would already
				' hold the new value and SubmitChanges would find nothing to update.
				Me.SendPropertyChanging
				Me._fldProjectID = value
				' The name passed must match the property name exactly, because bindings and other
				' PropertyChanged listeners match on this string.
				Me.SendPropertyChanged("fldProjectID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldProjectContactID is the stored key behind the tblContact reference. It matches that
	''' contact's fldContactID.
	''' </summary>
	<Column(Storage:="_fldProjectContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectContactID
		End Get
		Set
			' Nullable(Of Integer).Equals is True when both sides are Nothing or both hold the
			' same number. So Nothing over Nothing and 7 over 7 are no-ops, while Nothing over 0
			' counts as a change and raises both events.
			If (Me._fldProjectContactID.Equals(value) = false) Then
				' Once the tblContact reference has been loaded or assigned, the raw ID can no
				' longer be changed here, because the ID and the referenced object would then
				' disagree. The change must go through the tblContact property, which writes the
				' backing field itself. The guard comes after the equality test, so reassigning
				' the current ID still succeeds. Example: after project.tblContact has been
				' loaded, setting fldProjectContactID to a different number throws
				' ForeignKeyReferenceAlreadyHasValueException and leaves the field unchanged.
				If Me._tblContact.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectContactID = value
				Me.SendPropertyChanged("fldProjectContactID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association is keyed on fldProjectLocationID, so unlike the contact, employee and
	''' description IDs it can be changed at any time without a reference guard.
	''' </summary>
	<Column(Storage:="_fldProjectLocationID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectLocationID
		End Get
		Set
			If (Me._fldProjectLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectLocationID = value
				Me.SendPropertyChanged("fldProjectLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored key for the valTblProjectDescription parent reference. It matches that row's
	''' fldProjectDescID.
	''' </summary>
	<Column(Storage:="_fldProjectDescriptionID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescriptionID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescriptionID
		End Get
		Set
			If (Me._fldProjectDescriptionID.Equals(value) = false) Then
				' This guard checks _valTblProjectDescription, not _tblProjectDescriptions. Only
				' the former is keyed on fldProjectDescriptionID; the latter is keyed on
				' fldProjectID and does not restrict this property.
				If Me._valTblProjectDescription.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectDescriptionID = value
				Me.SendPropertyChanged("fldProjectDescriptionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SQL DateTime column has a narrower range and coarser time precision than .NET Date, so
	''' Date.MinValue cannot be stored and a value's milliseconds may come back slightly different
	''' after a save and reload. Nothing here checks the range; an out-of-range value fails only
	''' when SubmitChanges sends it.
	''' </summary>
	<Column(Storage:="_fldProjectDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectDueDate
		End Get
		Set
			If (Me._fldProjectDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDueDate = value
				Me.SendPropertyChanged("fldProjectDueDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The due date and the two extension dates are three independent DateTime columns. No setter
	''' compares them or requires one to follow another.
	''' </summary>
	<Column(Storage:="_fldProject1stExtentionDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProject1stExtentionDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProject1stExtentionDueDate
		End Get
		Set
			If (Me._fldProject1stExtentionDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProject1stExtentionDueDate = value
				Me.SendPropertyChanged("fldProject1stExtentionDueDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProject2ndExtentionDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProject2ndExtentionDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProject2ndExtentionDueDate
		End Get
		Set
			If (Me._fldProject2ndExtentionDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProject2ndExtentionDueDate = value
				Me.SendPropertyChanged("fldProject2ndExtentionDueDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored key for the tblEmployee reference, matched against that employee's fldEmployeeID.
	''' </summary>
	<Column(Storage:="_fldProjectEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEmployeeID
		End Get
		Set
			If (Me._fldProjectEmployeeID.Equals(value) = false) Then
				' Guarded by the tblEmployee reference in the same way fldProjectContactID is
				' guarded by tblContact. Change the employee through the reference once it has
				' been loaded or assigned.
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectEmployeeID = value
				Me.SendPropertyChanged("fldProjectEmployeeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association here uses fldProjectCurrentStatusID, so it is a plain nullable number.
	''' Nothing ties it to any row in tblProjectStatusRelations.
	''' </summary>
	<Column(Storage:="_fldProjectCurrentStatusID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCurrentStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectCurrentStatusID
		End Get
		Set
			If (Me._fldProjectCurrentStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCurrentStatusID = value
				Me.SendPropertyChanged("fldProjectCurrentStatusID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Bit column mapped to Nullable(Of Boolean), so it has three states. Nothing is distinct
	''' from False: setting False on a field that holds Nothing raises both events and records a
	''' change.
	''' </summary>
	<Column(Storage:="_fldProjectCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCompleted() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectCompleted
		End Get
		Set
			If (Me._fldProjectCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCompleted = value
				Me.SendPropertyChanged("fldProjectCompleted")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) maps to String with no length limit on either side. Because of
	''' UpdateCheck.Never, a long note is never put into an UPDATE's WHERE clause for conflict
	''' detection.
	''' </summary>
	<Column(Storage:="_fldProjectNote", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNote() As String
		Get
			Return Me._fldProjectNote
		End Get
		Set
			' String.Equals is an ordinal, case-sensitive comparison that accepts Nothing on
			' either side. "abc" over "ABC" counts as a change, and so does "" over Nothing, after
			' which the field holds an empty string rather than Nothing.
			If (String.Equals(Me._fldProjectNote, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNote = value
				Me.SendPropertyChanged("fldProjectNote")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NVarChar(50), but this setter does not check length. A longer string is
	''' accepted here and is only measured against the column when SubmitChanges writes it.
	''' </summary>
	<Column(Storage:="_fldProjectContact", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectContact() As String
		Get
			Return Me._fldProjectContact
		End Get
		Set
			If (String.Equals(Me._fldProjectContact, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectContact = value
				Me.SendPropertyChanged("fldProjectContact")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectCompleteDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCompleteDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectCompleteDate
		End Get
		Set
			If (Me._fldProjectCompleteDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCompleteDate = value
				Me.SendPropertyChanged("fldProjectCompleteDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, so the range is -32768 to 32767. With Option Strict On, callers
	''' holding an Integer must convert explicitly, and CShort(40000) throws OverflowException
	''' before the setter is reached.
	''' </summary>
	<Column(Storage:="_fldProjectType", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectType() As System.Nullable(Of Short)
		Get
			Return Me._fldProjectType
		End Get
		Set
			If (Me._fldProjectType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectType = value
				Me.SendPropertyChanged("fldProjectType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Int with no range check. Nothing and 0 are different values here, so clearing the
	''' year means assigning Nothing, not 0.
	''' </summary>
	<Column(Storage:="_fldProjectYear", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectYear() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectYear
		End Get
		Set
			If (Me._fldProjectYear.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectYear = value
				Me.SendPropertyChanged("fldProjectYear")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), like fldProjectContact; length is not checked on assignment.
	''' </summary>
	<Column(Storage:="_fldProjectAlias", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectAlias() As String
		Get
			Return Me._fldProjectAlias
		End Get
		Set
			If (String.Equals(Me._fldProjectAlias, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectAlias = value
				Me.SendPropertyChanged("fldProjectAlias")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An independent DateTime column. No setter orders it against the due date or the completion
	''' date.
	''' </summary>
	<Column(Storage:="_fldProjectReceivedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectReceivedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectReceivedDate
		End Get
		Set
			If (Me._fldProjectReceivedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectReceivedDate = value
				Me.SendPropertyChanged("fldProjectReceivedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This column and the next one have their Storage string, property name and the name passed to
	''' SendPropertyChanged all spelled identically. A rename has to change all three together.
	''' </summary>
	<Column(Storage:="_fldProjecStatustNotUnprocessedTaskListOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjecStatustNotUnprocessedTaskListOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjecStatustNotUnprocessedTaskListOn
		End Get
		Set
			If (Me._fldProjecStatustNotUnprocessedTaskListOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjecStatustNotUnprocessedTaskListOn = value
				Me.SendPropertyChanged("fldProjecStatustNotUnprocessedTaskListOn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjecStatustUnprocessedTaskListOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjecStatustUnprocessedTaskListOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjecStatustUnprocessedTaskListOn
		End Get
		Set
			If (Me._fldProjecStatustUnprocessedTaskListOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjecStatustUnprocessedTaskListOn = value
				Me.SendPropertyChanged("fldProjecStatustUnprocessedTaskListOn")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Value column is SmallInt, while its Unit partner below is Int. The same caller code
	''' cannot assign an Integer to both without converting this one with CShort, which overflows
	''' above 32767.
	''' </summary>
	<Column(Storage:="_fldProjecStatustUnprocessedTaskListValue", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjecStatustUnprocessedTaskListValue() As System.Nullable(Of Short)
		Get
			Return Me._fldProjecStatustUnprocessedTaskListValue
		End Get
		Set
			If (Me._fldProjecStatustUnprocessedTaskListValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjecStatustUnprocessedTaskListValue = value
				Me.SendPropertyChanged("fldProjecStatustUnprocessedTaskListValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A separate Int column from the Value above. Nothing in this class keeps the On flag, the
	''' Value and the Unit consistent with one another; each setter changes only its own column.
	''' </summary>
	<Column(Storage:="_fldProjecStatustUnprocessedTaskListUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjecStatustUnprocessedTaskListUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjecStatustUnprocessedTaskListUnit
		End Get
		Set
			If (Me._fldProjecStatustUnprocessedTaskListUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjecStatustUnprocessedTaskListUnit = value
				Me.SendPropertyChanged("fldProjecStatustUnprocessedTaskListUnit")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same On, Unit and Value layout as the unprocessed task-list columns above, with the same
	''' Bit, Int and SmallInt types and the same lack of coupling between them.
	''' </summary>
	<Column(Storage:="_fldProjectEstimateTaskListOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimateTaskListOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimateTaskListOn
		End Get
		Set
			If (Me._fldProjectEstimateTaskListOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimateTaskListOn = value
				Me.SendPropertyChanged("fldProjectEstimateTaskListOn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimateTaskListUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimateTaskListUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimateTaskListUnit
		End Get
		Set
			If (Me._fldProjectEstimateTaskListUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimateTaskListUnit = value
				Me.SendPropertyChanged("fldProjectEstimateTaskListUnit")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The estimate task-list Value is also SmallInt, whereas the popup Value and Unit columns
	''' further down are Int, so the two families need different conversions from an Integer source.
	''' </summary>
	<Column(Storage:="_fldProjectEstimateTaskListValue", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimateTaskListValue() As System.Nullable(Of Short)
		Get
			Return Me._fldProjectEstimateTaskListValue
		End Get
		Set
			If (Me._fldProjectEstimateTaskListValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimateTaskListValue = value
				Me.SendPropertyChanged("fldProjectEstimateTaskListValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable ID with no association or guard, unlike fldProjectEmployeeID.
	''' </summary>
	<Column(Storage:="_fldCurrentStatusRepID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCurrentStatusRepID() As System.Nullable(Of Integer)
		Get
			Return Me._fldCurrentStatusRepID
		End Get
		Set
			If (Me._fldCurrentStatusRepID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrentStatusRepID = value
				Me.SendPropertyChanged("fldCurrentStatusRepID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldCurrentStatusLocationID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCurrentStatusLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._fldCurrentStatusLocationID
		End Get
		Set
			If (Me._fldCurrentStatusLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrentStatusLocationID = value
				Me.SendPropertyChanged("fldCurrentStatusLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A three-state Bit flag, with no link to fldCourtCaseNumber further down; either can be set
	''' without the other.
	''' </summary>
	<Column(Storage:="_fldProjectCaseFlag", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCaseFlag() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectCaseFlag
		End Get
		Set
			If (Me._fldProjectCaseFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCaseFlag = value
				Me.SendPropertyChanged("fldProjectCaseFlag")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Int separate from the identity key fldProjectID. Nothing here generates it or
	''' checks it for uniqueness, so two projects can hold the same number as far as this class is
	''' concerned.
	''' </summary>
	<Column(Storage:="_fldProjectNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNumber() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectNumber
		End Get
		Set
			If (Me._fldProjectNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNumber = value
				Me.SendPropertyChanged("fldProjectNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable ID with no association, distinct from fldProjectCreatedByID and
	''' fldCreatedBy, which are also separate columns.
	''' </summary>
	<Column(Storage:="_fldProjectOpenedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectOpenedBy() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectOpenedBy
		End Get
		Set
			If (Me._fldProjectOpenedBy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectOpenedBy = value
				Me.SendPropertyChanged("fldProjectOpenedBy")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectRemarks", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectRemarks() As String
		Get
			Return Me._fldProjectRemarks
		End Get
		Set
			If (String.Equals(Me._fldProjectRemarks, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectRemarks = value
				Me.SendPropertyChanged("fldProjectRemarks")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldProjectRateID is not tied to the tblProjectRates set. That set is keyed on fldProjectID,
	''' so changing this ID does not add or remove anything in it.
	''' </summary>
	<Column(Storage:="_fldProjectRateID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectRateID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectRateID
		End Get
		Set
			If (Me._fldProjectRateID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectRateID = value
				Me.SendPropertyChanged("fldProjectRateID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The rate description and the fldProjectRate amount below are independent columns. Setting
	''' one does not refresh the other.
	''' </summary>
	<Column(Storage:="_fldProjectRateDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectRateDescription() As String
		Get
			Return Me._fldProjectRateDescription
		End Get
		Set
			If (String.Equals(Me._fldProjectRateDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectRateDescription = value
				Me.SendPropertyChanged("fldProjectRateDescription")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SQL Money type maps to Decimal. Money holds four decimal places, so a Decimal with more
	''' fractional digits does not come back from the database exactly as it was assigned.
	''' </summary>
	<Column(Storage:="_fldProjectRate", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectRate() As System.Nullable(Of Decimal)
		Get
			Return Me._fldProjectRate
		End Get
		Set
			' Nullable(Of Decimal).Equals compares numeric value, not scale, so 1.0 over 1.00
			' counts as equal and raises no events even though the stored Decimal keeps its old
			' scale.
			If (Me._fldProjectRate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectRate = value
				Me.SendPropertyChanged("fldProjectRate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldProjectCreatedByID, fldCreatedBy and fldModifiedBy are three separate nullable Int
	''' columns with no associations. Nothing in this class fills any of them automatically.
	''' </summary>
	<Column(Storage:="_fldProjectCreatedByID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCreatedByID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectCreatedByID
		End Get
		Set
			If (Me._fldProjectCreatedByID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCreatedByID = value
				Me.SendPropertyChanged("fldProjectCreatedByID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldCreatedDate and fldCreatedDateTime are separate DateTime columns. Setting one leaves the
	''' other untouched, and neither is stamped on insert by this class.
	''' </summary>
	<Column(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	''' <summary>
	''' NVarChar(100), wider than the 50-character contact and alias columns. As with those, length
	''' is not checked in the setter.
	''' </summary>
	<Column(Storage:="_fldCourtCaseNumber", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCourtCaseNumber() As String
		Get
			Return Me._fldCourtCaseNumber
		End Get
		Set
			If (String.Equals(Me._fldCourtCaseNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCourtCaseNumber = value
				Me.SendPropertyChanged("fldCourtCaseNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable ID with no association or guard.
	''' </summary>
	<Column(Storage:="_fldProjectEngagementID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEngagementID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEngagementID
		End Get
		Set
			If (Me._fldProjectEngagementID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEngagementID = value
				Me.SendPropertyChanged("fldProjectEngagementID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A separate NVarChar(50) column from fldProjectContact above. The two are not synchronised by
	''' either setter, and neither is linked to the tblContact reference.
	''' </summary>
	<Column(Storage:="_fldContact", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldContact() As String
		Get
			Return Me._fldContact
		End Get
		Set
			If (String.Equals(Me._fldContact, value) = false) Then
				Me.SendPropertyChanging
				Me._fldContact = value
				Me.SendPropertyChanged("fldContact")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SQL Float type maps to Double, which round-trips exactly. Fractional hours such as 7.5
	''' are held as given.
	''' </summary>
	<Column(Storage:="_fldProjectBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectBudgetHours() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectBudgetHours
		End Get
		Set
			' Nullable(Of Double).Equals uses Double.Equals, which treats NaN as equal to NaN.
			' Assigning NaN over NaN is therefore a no-op, while 0.0 over Nothing is a change.
			If (Me._fldProjectBudgetHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectBudgetHours = value
				Me.SendPropertyChanged("fldProjectBudgetHours")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The popup Value and Unit are both Int, unlike the task-list Value columns above, which are
	''' SmallInt.
	''' </summary>
	<Column(Storage:="_fldProjectPopupValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectPopupValue
		End Get
		Set
			If (Me._fldProjectPopupValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupValue = value
				Me.SendPropertyChanged("fldProjectPopupValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectPopupUnit
		End Get
		Set
			If (Me._fldProjectPopupUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupUnit = value
				Me.SendPropertyChanged("fldProjectPopupUnit")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Starts another On, Unit and Value group. Like the task-list groups, each column is set
	''' independently and nothing here enforces that a Value accompanies an enabled flag.
	''' </summary>
	<Column(Storage:="_fldProjectStatusUnprocessedPopupOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectStatusUnprocessedPopupOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectStatusUnprocessedPopupOn
		End Get
		Set
			If (Me._fldProjectStatusUnprocessedPopupOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusUnprocessedPopupOn = value
				Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupOn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectStatusUnprocessedPopupUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectStatusUnprocessedPopupUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectStatusUnprocessedPopupUnit
		End Get
		Set
			If (Me._fldProjectStatusUnprocessedPopupUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusUnprocessedPopupUnit = value
				Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupUnit")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectStatusUnprocessedPopupValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectStatusUnprocessedPopupValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectStatusUnprocessedPopupValue
		End Get
		Set
			If (Me._fldProjectStatusUnprocessedPopupValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusUnprocessedPopupValue = value
				Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The estimate popup group repeats the On, Unit and Value layout with Bit, Int and Int
	''' columns.
	''' </summary>
	<Column(Storage:="_fldProjectEstimatePopupOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimatePopupOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimatePopupOn
		End Get
		Set
			If (Me._fldProjectEstimatePopupOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimatePopupOn = value
				Me.SendPropertyChanged("fldProjectEstimatePopupOn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimatePopupUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimatePopupUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimatePopupUnit
		End Get
		Set
			If (Me._fldProjectEstimatePopupUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimatePopupUnit = value
				Me.SendPropertyChanged("fldProjectEstimatePopupUnit")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimatePopupValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimatePopupValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimatePopupValue
		End Get
		Set
			If (Me._fldProjectEstimatePopupValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimatePopupValue = value
				Me.SendPropertyChanged("fldProjectEstimatePopupValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stands apart from the unprocessed popup group: it is a single Bit column with no Unit or
	''' Value partners.
	''' </summary>
	<Column(Storage:="_fldProjectStatusNotUnprocessedPopupOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectStatusNotUnprocessedPopupOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectStatusNotUnprocessedPopupOn
		End Get
		Set
			If (Me._fldProjectStatusNotUnprocessedPopupOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusNotUnprocessedPopupOn = value
				Me.SendPropertyChanged("fldProjectStatusNotUnprocessedPopupOn")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable ID; nothing in this class creates or reads history rows.
	''' </summary>
	<Column(Storage:="_fldHistoryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Column(Storage:="_fldCurrentStatusCreatedByID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCurrentStatusCreatedByID() As System.Nullable(Of Integer)
		Get
			Return Me._fldCurrentStatusCreatedByID
		End Get
		Set
			If (Me._fldCurrentStatusCreatedByID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrentStatusCreatedByID = value
				Me.SendPropertyChanged("fldCurrentStatusCreatedByID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An ordinary DateTime column. No setter in this class stamps it when other properties change,
	''' so it holds only what a caller assigns.
	''' </summary>
	<Column(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Column(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Column(Storage:="_fldCreatedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	''' <summary>
	''' Budget, actual, estimate-retail and actual-retail dollar columns are all Money mapped to
	''' Decimal, with the four-decimal limit noted above.
	''' </summary>
	<Column(Storage:="_fldProjectBudgetDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectBudgetDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldProjectBudgetDollars
		End Get
		Set
			If (Me._fldProjectBudgetDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectBudgetDollars = value
				Me.SendPropertyChanged("fldProjectBudgetDollars")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActualDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActualDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldProjectActualDollars
		End Get
		Set
			If (Me._fldProjectActualDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActualDollars = value
				Me.SendPropertyChanged("fldProjectActualDollars")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Actual hours are Float, so fractions survive. The last-year hours column further down is Int
	''' and does not keep them.
	''' </summary>
	<Column(Storage:="_fldProjectActualHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActualHours() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActualHours
		End Get
		Set
			If (Me._fldProjectActualHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActualHours = value
				Me.SendPropertyChanged("fldProjectActualHours")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldEstimateRetailDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEstimateRetailDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldEstimateRetailDollars
		End Get
		Set
			If (Me._fldEstimateRetailDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldEstimateRetailDollars = value
				Me.SendPropertyChanged("fldEstimateRetailDollars")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldActualRetailDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActualRetailDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldActualRetailDollars
		End Get
		Set
			If (Me._fldActualRetailDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActualRetailDollars = value
				Me.SendPropertyChanged("fldActualRetailDollars")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Another Float hours column, independent of fldProjectBudgetHours and fldProjectActualHours;
	''' no totals are computed in this class.
	''' </summary>
	<Column(Storage:="_fldStaffEstimateHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStaffEstimateHours() As System.Nullable(Of Double)
		Get
			Return Me._fldStaffEstimateHours
		End Get
		Set
			If (Me._fldStaffEstimateHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStaffEstimateHours = value
				Me.SendPropertyChanged("fldStaffEstimateHours")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The four Staff columns are Int, while the Yellow and Red Hour, Cost and Price thresholds
	''' further down are Float. They are separate columns even where their names pair up.
	''' </summary>
	<Column(Storage:="_fldProjectActivityListYellowPriceStaff", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellowPriceStaff() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectActivityListYellowPriceStaff
		End Get
		Set
			If (Me._fldProjectActivityListYellowPriceStaff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellowPriceStaff = value
				Me.SendPropertyChanged("fldProjectActivityListYellowPriceStaff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListYellowCostStaff", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellowCostStaff() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectActivityListYellowCostStaff
		End Get
		Set
			If (Me._fldProjectActivityListYellowCostStaff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellowCostStaff = value
				Me.SendPropertyChanged("fldProjectActivityListYellowCostStaff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRedPriceStaff", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRedPriceStaff() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectActivityListRedPriceStaff
		End Get
		Set
			If (Me._fldProjectActivityListRedPriceStaff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRedPriceStaff = value
				Me.SendPropertyChanged("fldProjectActivityListRedPriceStaff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRedCostStaff", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRedCostStaff() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectActivityListRedCostStaff
		End Get
		Set
			If (Me._fldProjectActivityListRedCostStaff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRedCostStaff = value
				Me.SendPropertyChanged("fldProjectActivityListRedCostStaff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Yellow and Red flags for the activity list and the popup reminder are four independent
	''' three-state Bit columns.
	''' </summary>
	<Column(Storage:="_fldProjectActivityListYellow", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellow() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectActivityListYellow
		End Get
		Set
			If (Me._fldProjectActivityListYellow.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellow = value
				Me.SendPropertyChanged("fldProjectActivityListYellow")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupReminderYellow", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupReminderYellow() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectPopupReminderYellow
		End Get
		Set
			If (Me._fldProjectPopupReminderYellow.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupReminderYellow = value
				Me.SendPropertyChanged("fldProjectPopupReminderYellow")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectActivityListRed
		End Get
		Set
			If (Me._fldProjectActivityListRed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRed = value
				Me.SendPropertyChanged("fldProjectActivityListRed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupReminderRed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupReminderRed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectPopupReminderRed
		End Get
		Set
			If (Me._fldProjectPopupReminderRed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupReminderRed = value
				Me.SendPropertyChanged("fldProjectPopupReminderRed")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Yellow and Red thresholds are separate Float columns. No setter requires one to be above or
	''' below the other, so any ordering a caller relies on has to be kept outside this class.
	''' </summary>
	<Column(Storage:="_fldProjectActivityListYellowHour", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellowHour() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListYellowHour
		End Get
		Set
			If (Me._fldProjectActivityListYellowHour.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellowHour = value
				Me.SendPropertyChanged("fldProjectActivityListYellowHour")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListYellowCost", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellowCost() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListYellowCost
		End Get
		Set
			If (Me._fldProjectActivityListYellowCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellowCost = value
				Me.SendPropertyChanged("fldProjectActivityListYellowCost")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Price thresholds are Float (Double) here, although the dollar amounts above are Money
	''' (Decimal). Comparing them in code needs an explicit conversion under Option Strict On.
	''' </summary>
	<Column(Storage:="_fldProjectActivityListYellowPrice", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListYellowPrice() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListYellowPrice
		End Get
		Set
			If (Me._fldProjectActivityListYellowPrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListYellowPrice = value
				Me.SendPropertyChanged("fldProjectActivityListYellowPrice")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupReminderYellowHour", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupReminderYellowHour() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopupReminderYellowHour
		End Get
		Set
			If (Me._fldProjectPopupReminderYellowHour.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupReminderYellowHour = value
				Me.SendPropertyChanged("fldProjectPopupReminderYellowHour")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupReminderYellowCost", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupReminderYellowCost() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopupReminderYellowCost
		End Get
		Set
			If (Me._fldProjectPopupReminderYellowCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupReminderYellowCost = value
				Me.SendPropertyChanged("fldProjectPopupReminderYellowCost")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopupReminderYellowPrice", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopupReminderYellowPrice() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopupReminderYellowPrice
		End Get
		Set
			If (Me._fldProjectPopupReminderYellowPrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopupReminderYellowPrice = value
				Me.SendPropertyChanged("fldProjectPopupReminderYellowPrice")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRedHour", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRedHour() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListRedHour
		End Get
		Set
			If (Me._fldProjectActivityListRedHour.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRedHour = value
				Me.SendPropertyChanged("fldProjectActivityListRedHour")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRedCost", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRedCost() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListRedCost
		End Get
		Set
			If (Me._fldProjectActivityListRedCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRedCost = value
				Me.SendPropertyChanged("fldProjectActivityListRedCost")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectActivityListRedPrice", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectActivityListRedPrice() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectActivityListRedPrice
		End Get
		Set
			If (Me._fldProjectActivityListRedPrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectActivityListRedPrice = value
				Me.SendPropertyChanged("fldProjectActivityListRedPrice")
			End If
		End Set
	End Property
	
	''' <summary>
	''' These three Red popup properties spell PopUp with a capital U, unlike the Yellow popup
	''' reminder ones above. Property, Storage string and event name all use this spelling, so code
	''' must use it exactly.
	''' </summary>
	<Column(Storage:="_fldProjectPopUpReminderRedHour", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopUpReminderRedHour() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopUpReminderRedHour
		End Get
		Set
			If (Me._fldProjectPopUpReminderRedHour.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopUpReminderRedHour = value
				Me.SendPropertyChanged("fldProjectPopUpReminderRedHour")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopUpReminderRedCost", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopUpReminderRedCost() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopUpReminderRedCost
		End Get
		Set
			If (Me._fldProjectPopUpReminderRedCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopUpReminderRedCost = value
				Me.SendPropertyChanged("fldProjectPopUpReminderRedCost")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectPopUpReminderRedPrice", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopUpReminderRedPrice() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectPopUpReminderRedPrice
		End Get
		Set
			If (Me._fldProjectPopUpReminderRedPrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopUpReminderRedPrice = value
				Me.SendPropertyChanged("fldProjectPopUpReminderRedPrice")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) text. Like every other column, nothing appends to it when properties change;
	''' it holds only what a caller assigns.
	''' </summary>
	<Column(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	''' <summary>
	''' A plain nullable ID with no association, so no invoice object is loaded or checked through
	''' this class.
	''' </summary>
	<Column(Storage:="_fldInvoiceID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceID
		End Get
		Set
			If (Me._fldInvoiceID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldInvoiceID = value
				Me.SendPropertyChanged("fldInvoiceID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A DateTime column with the same range and precision limits as the other DateTime columns.
	''' </summary>
	<Column(Storage:="_fldPromisedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPromisedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldPromisedDate
		End Get
		Set
			If (Me._fldPromisedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPromisedDate = value
				Me.SendPropertyChanged("fldPromisedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The delivery alert thresholds are Int, unlike the Float hour, cost and price thresholds
	''' above.
	''' </summary>
	<Column(Storage:="_fldActivityListDeliveryYellowAlert", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActivityListDeliveryYellowAlert() As System.Nullable(Of Integer)
		Get
			Return Me._fldActivityListDeliveryYellowAlert
		End Get
		Set
			If (Me._fldActivityListDeliveryYellowAlert.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActivityListDeliveryYellowAlert = value
				Me.SendPropertyChanged("fldActivityListDeliveryYellowAlert")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldActivityListDeliveryRedAlert", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActivityListDeliveryRedAlert() As System.Nullable(Of Integer)
		Get
			Return Me._fldActivityListDeliveryRedAlert
		End Get
		Set
			If (Me._fldActivityListDeliveryRedAlert.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActivityListDeliveryRedAlert = value
				Me.SendPropertyChanged("fldActivityListDeliveryRedAlert")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldReminderDeliveryYellowAlert", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldReminderDeliveryYellowAlert() As System.Nullable(Of Integer)
		Get
			Return Me._fldReminderDeliveryYellowAlert
		End Get
		Set
			If (Me._fldReminderDeliveryYellowAlert.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldReminderDeliveryYellowAlert = value
				Me.SendPropertyChanged("fldReminderDeliveryYellowAlert")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldReminderDeliveryRedAlert", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldReminderDeliveryRedAlert() As System.Nullable(Of Integer)
		Get
			Return Me._fldReminderDeliveryRedAlert
		End Get
		Set
			If (Me._fldReminderDeliveryRedAlert.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldReminderDeliveryRedAlert = value
				Me.SendPropertyChanged("fldReminderDeliveryRedAlert")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldHasTimers, fldHasStaff and fldHasNotes are stored flags. They are not computed from
	''' tblTimeCards, tblProjectAssignStaffs or tblProjectNotes, so they can disagree with those
	''' sets unless callers keep them in step.
	''' </summary>
	<Column(Storage:="_fldHasTimers", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHasTimers() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHasTimers
		End Get
		Set
			If (Me._fldHasTimers.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldHasTimers = value
				Me.SendPropertyChanged("fldHasTimers")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldHasStaff", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHasStaff() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHasStaff
		End Get
		Set
			If (Me._fldHasStaff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldHasStaff = value
				Me.SendPropertyChanged("fldHasStaff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldHasNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHasNotes() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHasNotes
		End Get
		Set
			If (Me._fldHasNotes.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldHasNotes = value
				Me.SendPropertyChanged("fldHasNotes")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The eight Dismissed flags are independent three-state Bit columns. Nothing here clears them
	''' when the matching thresholds change.
	''' </summary>
	<Column(Storage:="_fldHoursAlertYellowDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHoursAlertYellowDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHoursAlertYellowDismissed
		End Get
		Set
			If (Me._fldHoursAlertYellowDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldHoursAlertYellowDismissed = value
				Me.SendPropertyChanged("fldHoursAlertYellowDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldHoursAlertRedDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHoursAlertRedDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHoursAlertRedDismissed
		End Get
		Set
			If (Me._fldHoursAlertRedDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldHoursAlertRedDismissed = value
				Me.SendPropertyChanged("fldHoursAlertRedDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldCostAlertYellowDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCostAlertYellowDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldCostAlertYellowDismissed
		End Get
		Set
			If (Me._fldCostAlertYellowDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCostAlertYellowDismissed = value
				Me.SendPropertyChanged("fldCostAlertYellowDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldCostAlertRedDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCostAlertRedDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldCostAlertRedDismissed
		End Get
		Set
			If (Me._fldCostAlertRedDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCostAlertRedDismissed = value
				Me.SendPropertyChanged("fldCostAlertRedDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldPriceAlertYellowDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPriceAlertYellowDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldPriceAlertYellowDismissed
		End Get
		Set
			If (Me._fldPriceAlertYellowDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPriceAlertYellowDismissed = value
				Me.SendPropertyChanged("fldPriceAlertYellowDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldPriceAlertRedDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPriceAlertRedDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldPriceAlertRedDismissed
		End Get
		Set
			If (Me._fldPriceAlertRedDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPriceAlertRedDismissed = value
				Me.SendPropertyChanged("fldPriceAlertRedDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldDeliveryAlertYellowDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDeliveryAlertYellowDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDeliveryAlertYellowDismissed
		End Get
		Set
			If (Me._fldDeliveryAlertYellowDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDeliveryAlertYellowDismissed = value
				Me.SendPropertyChanged("fldDeliveryAlertYellowDismissed")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldDeliveryAlertRedDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDeliveryAlertRedDismissed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDeliveryAlertRedDismissed
		End Get
		Set
			If (Me._fldDeliveryAlertRedDismissed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDeliveryAlertRedDismissed = value
				Me.SendPropertyChanged("fldDeliveryAlertRedDismissed")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mapped to DateTime, not datetime2, so the full .NET Date range and precision are not
	''' preserved.
	''' </summary>
	<Column(Storage:="_fldCreatedDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCreatedDateTime() As System.Nullable(Of Date)
		Get
			Return Me._fldCreatedDateTime
		End Get
		Set
			If (Me._fldCreatedDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCreatedDateTime = value
				Me.SendPropertyChanged("fldCreatedDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last-year hours are Int, while current actual hours are Float. Copying 7.5 across with CInt
	''' gives 8, and 6.5 gives 6, because CInt rounds halves to the even neighbour.
	''' </summary>
	<Column(Storage:="_fldLastYearHours", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastYearHours() As System.Nullable(Of Integer)
		Get
			Return Me._fldLastYearHours
		End Get
		Set
			If (Me._fldLastYearHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastYearHours = value
				Me.SendPropertyChanged("fldLastYearHours")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money columns mapped to Decimal, like the current-year dollar fields.
	''' </summary>
	<Column(Storage:="_fldLastYearCost", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastYearCost() As System.Nullable(Of Decimal)
		Get
			Return Me._fldLastYearCost
		End Get
		Set
			If (Me._fldLastYearCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastYearCost = value
				Me.SendPropertyChanged("fldLastYearCost")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A signed Int, so negative values are allowed; this class assigns no meaning or range to the
	''' sign.
	''' </summary>
	<Column(Storage:="_fldLastYearDeliveryDifference", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastYearDeliveryDifference() As System.Nullable(Of Integer)
		Get
			Return Me._fldLastYearDeliveryDifference
		End Get
		Set
			If (Me._fldLastYearDeliveryDifference.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastYearDeliveryDifference = value
				Me.SendPropertyChanged("fldLastYearDeliveryDifference")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldLastYearFee", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastYearFee() As System.Nullable(Of Decimal)
		Get
			Return Me._fldLastYearFee
		End Get
		Set
			If (Me._fldLastYearFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastYearFee = value
				Me.SendPropertyChanged("fldLastYearFee")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association links fldLastYearProjectID to another tblProject row, so no previous project
	''' is loaded and the ID is not checked against any row here.
	''' </summary>
	<Column(Storage:="_fldLastYearProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastYearProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldLastYearProjectID
		End Get
		Set
			If (Me._fldLastYearProjectID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastYearProjectID = value
				Me.SendPropertyChanged("fldLastYearProjectID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The rowversion is the only version column. With IsVersion set and every other column on
	''' UpdateCheck.Never, each UPDATE and DELETE is matched on the primary key plus this value
	''' alone. If another writer changed the row since it was read, SubmitChanges raises a
	''' ChangeConflictException. AutoSync.Always reads the new value back after every insert and
	''' update, so a second save from the same object matches again.
	''' </summary>
	<Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			' Object.Equals accepts Nothing on either side, so the first assignment over an empty
			' field counts as a change. Editing this value locally changes which version the next
			' UPDATE is matched against.
			If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The reminder On, Unit and Value columns follow the same independent, unvalidated layout as
	''' the popup groups, all as Bit and Int.
	''' </summary>
	<Column(Storage:="_fldProjectReminderOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectReminderOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectReminderOn
		End Get
		Set
			If (Me._fldProjectReminderOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectReminderOn = value
				Me.SendPropertyChanged("fldProjectReminderOn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectReminderUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectReminderUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectReminderUnit
		End Get
		Set
			If (Me._fldProjectReminderUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectReminderUnit = value
				Me.SendPropertyChanged("fldProjectReminderUnit")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectReminderValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectReminderValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectReminderValue
		End Get
		Set
			If (Me._fldProjectReminderValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectReminderValue = value
				Me.SendPropertyChanged("fldProjectReminderValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt mapped to Short, with the same -32768 to 32767 range and explicit conversion under
	''' Option Strict On.
	''' </summary>
	<Column(Storage:="_fldProjectReRunNumber", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectReRunNumber() As System.Nullable(Of Short)
		Get
			Return Me._fldProjectReRunNumber
		End Get
		Set
			If (Me._fldProjectReRunNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectReRunNumber = value
				Me.SendPropertyChanged("fldProjectReRunNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A single Bit flag for the whole project. It is not derived from the four per-quarter flags
	''' further down, and setting it does not change them.
	''' </summary>
	<Column(Storage:="_fldProjectEstimates", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimates() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimates
		End Get
		Set
			If (Me._fldProjectEstimates.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimates = value
				Me.SendPropertyChanged("fldProjectEstimates")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each quarter has its own DueDate, AssignedRepID and flag column, plus a TrackEstimate flag
	''' at the end of the class. All sixteen are set independently, so enabling a quarter does not
	''' require a date or a rep.
	''' </summary>
	<Column(Storage:="_fldProjectEstimate1stQuarterDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate1stQuarterDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectEstimate1stQuarterDueDate
		End Get
		Set
			If (Me._fldProjectEstimate1stQuarterDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate1stQuarterDueDate = value
				Me.SendPropertyChanged("fldProjectEstimate1stQuarterDueDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable ID with no association; the rep is not loaded or checked through this
	''' class.
	''' </summary>
	<Column(Storage:="_fldProjectEstimate1stQuarterAssignedRepID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate1stQuarterAssignedRepID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimate1stQuarterAssignedRepID
		End Get
		Set
			If (Me._fldProjectEstimate1stQuarterAssignedRepID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate1stQuarterAssignedRepID = value
				Me.SendPropertyChanged("fldProjectEstimate1stQuarterAssignedRepID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate2ndQuarterDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate2ndQuarterDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectEstimate2ndQuarterDueDate
		End Get
		Set
			If (Me._fldProjectEstimate2ndQuarterDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate2ndQuarterDueDate = value
				Me.SendPropertyChanged("fldProjectEstimate2ndQuarterDueDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate2ndQuarterAssignedRepID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate2ndQuarterAssignedRepID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimate2ndQuarterAssignedRepID
		End Get
		Set
			If (Me._fldProjectEstimate2ndQuarterAssignedRepID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate2ndQuarterAssignedRepID = value
				Me.SendPropertyChanged("fldProjectEstimate2ndQuarterAssignedRepID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate3rdQuarterDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate3rdQuarterDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectEstimate3rdQuarterDueDate
		End Get
		Set
			If (Me._fldProjectEstimate3rdQuarterDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate3rdQuarterDueDate = value
				Me.SendPropertyChanged("fldProjectEstimate3rdQuarterDueDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate3rdQuarterAssignedRepID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate3rdQuarterAssignedRepID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimate3rdQuarterAssignedRepID
		End Get
		Set
			If (Me._fldProjectEstimate3rdQuarterAssignedRepID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate3rdQuarterAssignedRepID = value
				Me.SendPropertyChanged("fldProjectEstimate3rdQuarterAssignedRepID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate4thQuarterDueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate4thQuarterDueDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectEstimate4thQuarterDueDate
		End Get
		Set
			If (Me._fldProjectEstimate4thQuarterDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate4thQuarterDueDate = value
				Me.SendPropertyChanged("fldProjectEstimate4thQuarterDueDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate4thQuarterAssignedRepID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate4thQuarterAssignedRepID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectEstimate4thQuarterAssignedRepID
		End Get
		Set
			If (Me._fldProjectEstimate4thQuarterAssignedRepID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate4thQuarterAssignedRepID = value
				Me.SendPropertyChanged("fldProjectEstimate4thQuarterAssignedRepID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A single Bit column separate from the popup On flags and the popup reminder flags above.
	''' </summary>
	<Column(Storage:="_fldProjectPopup", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectPopup() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectPopup
		End Get
		Set
			If (Me._fldProjectPopup.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectPopup = value
				Me.SendPropertyChanged("fldProjectPopup")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A DateTime column with the same range limits as the other date columns.
	''' </summary>
	<Column(Storage:="_fldProjectCustDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCustDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectCustDate
		End Get
		Set
			If (Me._fldProjectCustDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCustDate = value
				Me.SendPropertyChanged("fldProjectCustDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The four quarter flags are separate from fldProjectEstimates and from the fldTrackEstimate1
	''' to fldTrackEstimate4 columns below.
	''' </summary>
	<Column(Storage:="_fldProjectEstimate1stQuarter", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate1stQuarter() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimate1stQuarter
		End Get
		Set
			If (Me._fldProjectEstimate1stQuarter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate1stQuarter = value
				Me.SendPropertyChanged("fldProjectEstimate1stQuarter")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate2ndQuarter", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate2ndQuarter() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimate2ndQuarter
		End Get
		Set
			If (Me._fldProjectEstimate2ndQuarter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate2ndQuarter = value
				Me.SendPropertyChanged("fldProjectEstimate2ndQuarter")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate3rdQuarter", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate3rdQuarter() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimate3rdQuarter
		End Get
		Set
			If (Me._fldProjectEstimate3rdQuarter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate3rdQuarter = value
				Me.SendPropertyChanged("fldProjectEstimate3rdQuarter")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldProjectEstimate4thQuarter", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEstimate4thQuarter() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEstimate4thQuarter
		End Get
		Set
			If (Me._fldProjectEstimate4thQuarter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEstimate4thQuarter = value
				Me.SendPropertyChanged("fldProjectEstimate4thQuarter")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The numbered TrackEstimate flags are independent Bit columns. Nothing here links
	''' TrackEstimate1 to the 1stQuarter columns beyond their numbering.
	''' </summary>
	<Column(Storage:="_fldTrackEstimate1", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTrackEstimate1() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTrackEstimate1
		End Get
		Set
			If (Me._fldTrackEstimate1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTrackEstimate1 = value
				Me.SendPropertyChanged("fldTrackEstimate1")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldTrackEstimate2", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTrackEstimate2() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTrackEstimate2
		End Get
		Set
			If (Me._fldTrackEstimate2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTrackEstimate2 = value
				Me.SendPropertyChanged("fldTrackEstimate2")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldTrackEstimate3", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTrackEstimate3() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTrackEstimate3
		End Get
		Set
			If (Me._fldTrackEstimate3.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTrackEstimate3 = value
				Me.SendPropertyChanged("fldTrackEstimate3")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fldTrackEstimate4", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTrackEstimate4() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTrackEstimate4
		End Get
		Set
			If (Me._fldTrackEstimate4.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTrackEstimate4 = value
				Me.SendPropertyChanged("fldTrackEstimate4")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A one-to-one link (IsUnique) in which the child row holds the key: its fldProjectID matches
	''' this project's fldProjectID, and IsForeignKey is False on this side. The setter therefore
	''' has no key field to copy and only repoints the child's tblProject reference.
	''' </summary>
	<Association(Name:="tblProject_tblProjectDescription", Storage:="_tblProjectDescriptions", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsUnique:=true, IsForeignKey:=false)>  _
	Public Property tblProjectDescriptions() As tblProjectDescription
		Get
			' Reading Entity on an attached object with deferred loading enabled triggers a query
			' for the child row on first access. The result is Nothing when no row matches.
			Return Me._tblProjectDescriptions.Entity
		End Get
		Set
			' previousValue is read through Entity, so on an unloaded reference the setter may
			' itself trigger that deferred load before comparing.
			Dim previousValue As tblProjectDescription = Me._tblProjectDescriptions.Entity
			' The body runs either when the value differs or when the reference has never been
			' loaded or assigned. For a new project, assigning Nothing still runs the body:
			' Nothing equals Nothing, but the reference is unassigned, and assigning it marks it
			' assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProjectDescriptions.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The stored entity is cleared before the old child's tblProject is cleared. If
				' that child's setter calls back into this property with Nothing, it finds Nothing
				' already stored and the reference marked assigned, so the guard above ends the
				' call there instead of recursing.
				If (previousValue IsNot Nothing) Then
					Me._tblProjectDescriptions.Entity = Nothing
					previousValue.tblProject = Nothing
				End If
				Me._tblProjectDescriptions.Entity = value
				' The new child is attached only after it is stored here, so a call back from the
				' child's tblProject setter finds value already stored and stops at the guard.
				If (value IsNot Nothing) Then
					value.tblProject = Me
				End If
				Me.SendPropertyChanged("tblProjectDescriptions")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A one-to-many set whose children carry this project's key in fldProjectNoteProjectID, not in
	''' a column named fldProjectID.
	''' </summary>
	<Association(Name:="tblProject_tblProjectNote", Storage:="_tblProjectNotes", ThisKey:="fldProjectID", OtherKey:="fldProjectNoteProjectID")>  _
	Public Property tblProjectNotes() As EntitySet(Of tblProjectNote)
		Get
			Return Me._tblProjectNotes
		End Get
		Set
			' Assign replaces the set's contents with the items of value rather than swapping the
			' EntitySet instance. Removed notes pass through detach_tblProjectNotes and added ones
			' through attach_tblProjectNotes, so each child's tblProject is updated.
			Me._tblProjectNotes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children are matched on their own fldProjectID. fldProjectRateID on this row plays no part
	''' in this set.
	''' </summary>
	<Association(Name:="tblProject_tblProjectRate", Storage:="_tblProjectRates", ThisKey:="fldProjectID", OtherKey:="fldProjectID")>  _
	Public Property tblProjectRates() As EntitySet(Of tblProjectRate)
		Get
			Return Me._tblProjectRates
		End Get
		Set
			' As with the notes, Assign keeps the same tracked set object and routes each change
			' through the rate attach and detach handlers.
			Me._tblProjectRates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The set of sessions keyed on the child's fldProjectID; its contents are loaded on demand
	''' like the other sets.
	''' </summary>
	<Association(Name:="tblProject_tblProjectSession", Storage:="_tblProjectSessions", ThisKey:="fldProjectID", OtherKey:="fldProjectID")>  _
	Public Property tblProjectSessions() As EntitySet(Of tblProjectSession)
		Get
			Return Me._tblProjectSessions
		End Get
		Set
			Me._tblProjectSessions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The status relation rows keyed on fldProjectID. fldProjectCurrentStatusID on this row is not
	''' derived from this set.
	''' </summary>
	<Association(Name:="tblProject_tblProjectStatusRelation", Storage:="_tblProjectStatusRelations", ThisKey:="fldProjectID", OtherKey:="fldProjectID")>  _
	Public Property tblProjectStatusRelations() As EntitySet(Of tblProjectStatusRelation)
		Get
			Return Me._tblProjectStatusRelations
		End Get
		Set
			Me._tblProjectStatusRelations.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Schedule children carry the project key in fldScheduleProjectID.
	''' </summary>
	<Association(Name:="tblProject_tblSchedule", Storage:="_tblSchedules", ThisKey:="fldProjectID", OtherKey:="fldScheduleProjectID")>  _
	Public Property tblSchedules() As EntitySet(Of tblSchedule)
		Get
			Return Me._tblSchedules
		End Get
		Set
			Me._tblSchedules.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Time card children carry the project key in fldTimeCardProjectID. fldHasTimers is a separate
	''' stored flag and does not follow this set.
	''' </summary>
	<Association(Name:="tblProject_tblTimeCard", Storage:="_tblTimeCards", ThisKey:="fldProjectID", OtherKey:="fldTimeCardProjectID")>  _
	Public Property tblTimeCards() As EntitySet(Of tblTimeCard)
		Get
			Return Me._tblTimeCards
		End Get
		Set
			Me._tblTimeCards.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Staff assignment children keyed on fldProjectID. fldHasStaff is not updated when this set
	''' changes.
	''' </summary>
	<Association(Name:="tblProject_tblProjectAssignStaff", Storage:="_tblProjectAssignStaffs", ThisKey:="fldProjectID", OtherKey:="fldProjectID")>  _
	Public Property tblProjectAssignStaffs() As EntitySet(Of tblProjectAssignStaff)
		Get
			Return Me._tblProjectAssignStaffs
		End Get
		Set
			Me._tblProjectAssignStaffs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' A parent reference that owns the foreign key: this row's fldProjectDescriptionID matches the
	''' parent's fldProjectDescID. The setter keeps both sides in step, removing this project from
	''' the old parent's tblProjects and adding it to the new one's.
	''' </summary>
	<Association(Name:="valTblProjectDescription_tblProject", Storage:="_valTblProjectDescription", ThisKey:="fldProjectDescriptionID", OtherKey:="fldProjectDescID", IsForeignKey:=true)>  _
	Public Property valTblProjectDescription() As valTblProjectDescription
		Get
			Return Me._valTblProjectDescription.Entity
		End Get
		Set
			Dim previousValue As valTblProjectDescription = Me._valTblProjectDescription.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._valTblProjectDescription.HasLoadedOrAssignedValue = false)) Then
				' Raised before any field or collection changes, so the change tracker records the
				' original fldProjectDescriptionID along with the rest of the row.
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					' Clearing the stored entity first means that if removing this project from
					' the old parent's tblProjects leads back into this setter with Nothing, the
					' guard sees no change and returns.
					Me._valTblProjectDescription.Entity = Nothing
					previousValue.tblProjects.Remove(Me)
				End If
				Me._valTblProjectDescription.Entity = value
				If (value IsNot Nothing) Then
					' Adding to the new parent's tblProjects happens after the reference is
					' stored, so a call back from that collection's attach handler into this
					' setter finds the same value and stops.
					value.tblProjects.Add(Me)
					' The key is written to the backing field, not through
					' fldProjectDescriptionID, because that property would now throw: the
					' reference has just been assigned. Example: assigning a description whose
					' fldProjectDescID is 12 leaves _fldProjectDescriptionID holding 12.
					Me._fldProjectDescriptionID = CType(value.fldProjectDescID,Integer)
				Else
					' Assigning Nothing clears the stored key to an empty Nullable as well, so the
					' row is saved with a NULL description ID.
					Me._fldProjectDescriptionID = Nothing
				End If
				Me.SendPropertyChanged("valTblProjectDescription")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference for fldProjectEmployeeID, matched against the employee's fldEmployeeID,
	''' with the same two-sided bookkeeping as valTblProjectDescription.
	''' </summary>
	<Association(Name:="tblEmployee_tblProject", Storage:="_tblEmployee", ThisKey:="fldProjectEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
	Public Property tblEmployee() As tblEmployee
		Get
			Return Me._tblEmployee.Entity
		End Get
		Set
			Dim previousValue As tblEmployee = Me._tblEmployee.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._tblEmployee.Entity = Nothing
					' The old employee's tblProjects loses this project only after the stored
					' reference is cleared, for the same recursion reason as above.
					previousValue.tblProjects.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (value IsNot Nothing) Then
					value.tblProjects.Add(Me)
					' Written through the backing field to avoid the guard in
					' fldProjectEmployeeID, which throws once the reference is assigned.
					Me._fldProjectEmployeeID = CType(value.fldEmployeeID,Integer)
				Else
					Me._fldProjectEmployeeID = Nothing
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference for fldProjectContactID, matched against the contact's fldContactID. It is
	''' unrelated to the fldProjectContact and fldContact text columns, which this setter leaves
	''' untouched.
	''' </summary>
	<Association(Name:="tblContact_tblProject", Storage:="_tblContact", ThisKey:="fldProjectContactID", OtherKey:="fldContactID", IsForeignKey:=true)>  _
	Public Property tblContact() As tblContact
		Get
			Return Me._tblContact.Entity
		End Get
		Set
			Dim previousValue As tblContact = Me._tblContact.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblContact.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._tblContact.Entity = Nothing
					previousValue.tblProjects.Remove(Me)
				End If
				Me._tblContact.Entity = value
				If (value IsNot Nothing) Then
					value.tblProjects.Add(Me)
					' The key is copied from the new contact at assignment time. If that contact
					' is new and its key has not yet been generated, the value copied here is
					' whatever the contact holds at that moment.
					Me._fldProjectContactID = CType(value.fldContactID,Integer)
				Else
					' Clearing the reference also clears the stored key, so the project is saved
					' with no contact.
					Me._fldProjectContactID = Nothing
				End If
				Me.SendPropertyChanged("tblContact")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised by SendPropertyChanging with the shared empty-name args, before any column or
	''' association change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised by SendPropertyChanged after a column or association change, with the property's
	''' name.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a subclass can hook every pending change in one place. Every setter and
	''' every attach or detach handler in this class passes through here before it mutates anything.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the
		' PropertyChanging event. When nobody has subscribed it is Nothing, and no event is
		' raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			' Reuses the one Shared args object, so an object with a subscribed listener raises
			' changes without allocating.
			RaiseEvent PropertyChanging(Me, tblProject.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this allocates new args per call, because each carries the
	''' specific property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' Raised only when there is a subscriber, after the backing field already holds the
			' new value, so listeners that read the property see the updated state.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the notes EntitySet when a note is added. The changing event is raised on this
	''' project first, so the tracker sees this object as changing, and then the note's tblProject
	''' is pointed here.
	''' </summary>
	Private Sub attach_tblProjectNotes(ByVal entity As tblProjectNote)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' Called when a note leaves the set, through Remove, Clear or Assign. The note's tblProject is
	''' set to Nothing rather than the note being deleted; what happens to the orphaned row is
	''' decided on the note's side.
	''' </summary>
	Private Sub detach_tblProjectNotes(ByVal entity As tblProjectNote)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Same attach pattern for rates: raise the changing event on this project, then point the
	''' child's tblProject at it.
	''' </summary>
	Private Sub attach_tblProjectRates(ByVal entity As tblProjectRate)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' A rate removed from tblProjectRates has its tblProject cleared to Nothing.
	''' </summary>
	Private Sub detach_tblProjectRates(ByVal entity As tblProjectRate)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for sessions, following the same order of notification first, then the
	''' reference write.
	''' </summary>
	Private Sub attach_tblProjectSessions(ByVal entity As tblProjectSession)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' A detached session's tblProject becomes Nothing.
	''' </summary>
	Private Sub detach_tblProjectSessions(ByVal entity As tblProjectSession)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for status relation rows. Adding one does not change
	''' fldProjectCurrentStatusID on this project.
	''' </summary>
	Private Sub attach_tblProjectStatusRelations(ByVal entity As tblProjectStatusRelation)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' A status relation removed from the set has its tblProject cleared.
	''' </summary>
	Private Sub detach_tblProjectStatusRelations(ByVal entity As tblProjectStatusRelation)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for schedules, invoked for each schedule added to tblSchedules, including
	''' those added through Assign.
	''' </summary>
	Private Sub attach_tblSchedules(ByVal entity As tblSchedule)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' Detach handler for schedules; it clears the child's tblProject to Nothing.
	''' </summary>
	Private Sub detach_tblSchedules(ByVal entity As tblSchedule)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for time cards. It does not set fldHasTimers.
	''' </summary>
	Private Sub attach_tblTimeCards(ByVal entity As tblTimeCard)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' Detach handler for time cards; it clears the card's tblProject.
	''' </summary>
	Private Sub detach_tblTimeCards(ByVal entity As tblTimeCard)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for staff assignments. It does not set fldHasStaff.
	''' </summary>
	Private Sub attach_tblProjectAssignStaffs(ByVal entity As tblProjectAssignStaff)
		Me.SendPropertyChanging
		entity.tblProject = Me
	End Sub
	
	''' <summary>
	''' Detach handler for staff assignments and the last of the seven pairs wired up in the
	''' constructor. It clears the child's tblProject to Nothing.
	''' </summary>
	Private Sub detach_tblProjectAssignStaffs(ByVal entity As tblProjectAssignStaff)
		Me.SendPropertyChanging
		entity.tblProject = Nothing
	End Sub
End Class
