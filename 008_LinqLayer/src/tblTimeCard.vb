''' <summary>
''' Maps one row of dbo.tblTimeCard to an object that LINQ to SQL can query, track and save. Each
''' column sits in a private field behind a property. A column setter acts only when the value
''' differs: it raises PropertyChanging before the write and PropertyChanged after it, which lets a
''' DataContext keep the original values. Four foreign keys (project, invoice, work code, employee)
''' are paired with EntityRef holders, and the object setters keep the key field, the reference and
''' the parent's tblTimeCards collection in step. Two EntitySet collections hold expense and mileage
''' child rows. Once a reference is loaded or assigned, its raw key property refuses changes, so
''' relinking must go through the object property.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTimeCard")> _
Public Class tblTimeCard
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Every instance and every setter share this one object. The changing notice therefore carries
	''' an empty property name, so listeners learn that some value is about to change but not which
	''' one, and no new args are allocated per set.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Primary key. It stays 0 on a new card until the insert, when the identity value is read back
	''' into it because of the AutoSync setting on its column.
	''' </summary>
	Private _fldTimeCardID As Integer
	
	''' <summary>
	''' Plain nullable key with no association mapped in this class, so its setter has no reference
	''' guard. Nothing is saved as SQL NULL.
	''' </summary>
	Private _fldTimeCardContactID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backing key for the tblInvoice reference. The tblInvoice setter writes this field directly.
	''' The fldTimeCardInvoiceID setter refuses to change it once _tblInvoice holds a loaded or
	''' assigned value.
	''' </summary>
	Private _fldTimeCardInvoiceID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backing key for the tblEmployee reference. That setter keeps it in step, and it is guarded
	''' the same way as the invoice key.
	''' </summary>
	Private _fldTimeCardEmployeeID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backing key for the tblProject reference. It is written directly by that setter and guarded
	''' by _tblProject.
	''' </summary>
	Private _fldTimeCardProjectID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backing key for the valTblWorkCode reference. It is separate from _fldTimeCardWCNumericID,
	''' which no reference setter touches.
	''' </summary>
	Private _fldTimeCardWorkCodeID As System.Nullable(Of Integer)
	
	Private _fldTimeCardStartTime As System.Nullable(Of Date)
	
	Private _fldTimeCardEndTime As System.Nullable(Of Date)
	
	''' <summary>
	''' Stored as given. Nothing in this class recomputes it from the start and end times.
	''' </summary>
	Private _fldTimeCardTotalTime As System.Nullable(Of Double)
	
	Private _fldTimeCardDate As System.Nullable(Of Date)
	
	Private _fldTimeCardNote As String
	
	Private _fldTimeCardBillableTime As System.Nullable(Of Double)
	
	Private _fldTimeCardBillable As System.Nullable(Of Boolean)
	
	Private _fldTimeCardBillableRate As System.Nullable(Of Double)
	
	Private _fldTimeCardPayPeriod As System.Nullable(Of Date)
	
	Private _fldTimeCardReconciled As System.Nullable(Of Boolean)
	
	Private _fldTimeCardInvoiceCodeID As System.Nullable(Of Integer)
	
	Private _fldTimeCardInvoiced As System.Nullable(Of Boolean)
	
	Private _fldTimeCardMarkUpHrs As System.Nullable(Of Double)
	
	Private _fldTimeCardMarkUpDollars As System.Nullable(Of Decimal)
	
	Private _fldTimeCardExpense As System.Nullable(Of Boolean)
	
	Private _fldTimeCardMileage As System.Nullable(Of Boolean)
	
	Private _fldStatusID As System.Nullable(Of Integer)
	
	Private _fldTimeCardInvoiceThisCard As System.Nullable(Of Boolean)
	
	Private _fldTimeCardWCNumericID As System.Nullable(Of Integer)
	
	Private _fldProjectStatusID As System.Nullable(Of Integer)
	
	Private _fldHistoryID As System.Nullable(Of Integer)
	
	Private _fldTimeCardSource As System.Nullable(Of Integer)
	
	Private _fldTimeCardSourceID As System.Nullable(Of Integer)
	
	Private _fldImported As System.Nullable(Of Boolean)
	
	Private _fldImportDate As System.Nullable(Of Date)
	
	Private _fldTimeCardStaffCost As System.Nullable(Of Decimal)
	
	Private _fldStaffEditingID As System.Nullable(Of Integer)
	
	Private _fldCreatedDate As System.Nullable(Of Date)
	
	Private _fldCreatedBy As System.Nullable(Of Integer)
	
	Private _fldModifiedDate As System.Nullable(Of Date)
	
	Private _fldModifiedBy As System.Nullable(Of Integer)
	
	Private _fldTimeCardStaffRate As System.Nullable(Of Decimal)
	
	Private _fldTimeCardPayable As System.Nullable(Of Boolean)
	
	Private _fldSentToPayable As System.Nullable(Of Boolean)
	
	Private _fldQBErrorDescription As String
	
	Private _fldBillID As System.Nullable(Of Integer)
	
	Private _fldBillLineID As System.Nullable(Of Integer)
	
	Private _fldBillDateTime As System.Nullable(Of Date)
	
	Private _fldTimeCardPayableTime As System.Nullable(Of Double)
	
	Private _fldEventStatusID As System.Nullable(Of Integer)
	
	Private _fldIsTaxable As System.Nullable(Of Boolean)
	
	Private _fldAudit As String
	
	''' <summary>
	''' Row version filled in by the database. It is the only column marked IsVersion, so it is the
	''' value LINQ to SQL compares on update and delete to detect edits made by someone else.
	''' </summary>
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _fldQBDirty As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Expense rows whose fldTCExpenseTimeCardID matches this card's fldTimeCardID. The constructor
	''' creates it with the attach and detach callbacks. No code here replaces it; only its contents
	''' change, through Add, Remove or Assign.
	''' </summary>
	Private _tblTimeCardExpenses As System.Data.Linq.EntitySet(Of tblTimeCardExpense)
	
	''' <summary>
	''' Mileage rows whose fldTCMileageTimeCardID matches this card's fldTimeCardID. It is built and
	''' wired the same way as the expense collection.
	''' </summary>
	Private _tblTimeCardMileages As System.Data.Linq.EntitySet(Of tblTimeCardMileage)
	
	''' <summary>
	''' Holder for the parent project. Its HasLoadedOrAssignedValue flag decides whether
	''' fldTimeCardProjectID may still be changed directly.
	''' </summary>
	Private _tblProject As System.Data.Linq.EntityRef(Of tblProject)
	
	''' <summary>
	''' Holder for the parent invoice. Once it is loaded or assigned, fldTimeCardInvoiceID can only
	''' change through tblInvoice.
	''' </summary>
	Private _tblInvoice As System.Data.Linq.EntityRef(Of tblInvoice)
	
	''' <summary>
	''' Holder for the work code row. It locks fldTimeCardWorkCodeID once it is loaded or assigned.
	''' </summary>
	Private _valTblWorkCode As System.Data.Linq.EntityRef(Of valTblWorkCode)
	
	''' <summary>
	''' Holder for the employee row. It locks fldTimeCardEmployeeID once it is loaded or assigned.
	''' </summary>
	Private _tblEmployee As System.Data.Linq.EntityRef(Of tblEmployee)
	
	''' <summary>
	''' Builds the two child collections with callbacks bound to this instance, so adding or
	''' removing a child rewires that child's tblTimeCard link. The four references start with
	''' nothing loaded or assigned, which leaves the raw key properties writable until a reference
	''' is set or loaded.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._tblTimeCardExpenses = New System.Data.Linq.EntitySet(Of tblTimeCardExpense)(AddressOf Me.attach_tblTimeCardExpenses, AddressOf Me.detach_tblTimeCardExpenses)
		Me._tblTimeCardMileages = New System.Data.Linq.EntitySet(Of tblTimeCardMileage)(AddressOf Me.attach_tblTimeCardMileages, AddressOf Me.detach_tblTimeCardMileages)
		' EntityRef is a structure. Assigning Nothing resets it to its default, with no entity and
		' HasLoadedOrAssignedValue False.
		Me._tblProject = Nothing
		Me._tblInvoice = Nothing
		Me._valTblWorkCode = Nothing
		Me._tblEmployee = Nothing
	End Sub
	
	''' <summary>
	''' The database generates this identity key. AutoSync.OnInsert reads the new value back after
	''' SubmitChanges inserts the row. Like every column here it uses UpdateCheck.Never, so
	''' concurrency checks rely on SSMA_TimeStamp alone.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardID() As Integer
		Get
			Return Me._fldTimeCardID
		End Get
		Set
			' Plain Integer compare. Setting the same number raises no events, so the card is not
			' seen as modified.
			If ((Me._fldTimeCardID = value)  _
						= false) Then
				' The changing notice must come before the field is written, so that a DataContext
				' can copy the original values. If the order were swapped, the new value would be
				' recorded as the original.
				Me.SendPropertyChanging
				Me._fldTimeCardID = value
				Me.SendPropertyChanged("fldTimeCardID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable.Equals treats two Nothing values as equal and Nothing versus a number as different.
	''' Clearing an already empty key therefore raises nothing, while going from 5 to Nothing raises
	''' both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardContactID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardContactID
		End Get
		Set
			If ((Me._fldTimeCardContactID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardContactID = value
				Me.SendPropertyChanged("fldTimeCardContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardInvoiceID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardInvoiceID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardInvoiceID
		End Get
		Set
			If ((Me._fldTimeCardInvoiceID.Equals(value) = false)  _
						= true) Then
				' This runs only when the key really differs. If the invoice object has been
				' loaded or assigned, a direct key change would contradict it, so the setter
				' throws ForeignKeyReferenceAlreadyHasValueException before any event fires.
				' Assign tblInvoice instead, or set the key before the reference is loaded or
				' assigned.
				If Me._tblInvoice.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldTimeCardInvoiceID = value
				Me.SendPropertyChanged("fldTimeCardInvoiceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardEmployeeID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardEmployeeID
		End Get
		Set
			If ((Me._fldTimeCardEmployeeID.Equals(value) = false)  _
						= true) Then
				' Same guard, tied to _tblEmployee. For example, after tblEmployee is set to an
				' employee with fldEmployeeID 7, setting this to 8 throws. Setting it to 7 again
				' passes, because the equality test skips the whole block first.
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldTimeCardEmployeeID = value
				Me.SendPropertyChanged("fldTimeCardEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardProjectID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardProjectID
		End Get
		Set
			If ((Me._fldTimeCardProjectID.Equals(value) = false)  _
						= true) Then
				' A card whose tblProject has already been loaded also blocks this setter. Change
				' the project through tblProject.
				If Me._tblProject.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldTimeCardProjectID = value
				Me.SendPropertyChanged("fldTimeCardProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardWorkCodeID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardWorkCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardWorkCodeID
		End Get
		Set
			If ((Me._fldTimeCardWorkCodeID.Equals(value) = false)  _
						= true) Then
				' Guarded by _valTblWorkCode. fldTimeCardWCNumericID is a separate plain column;
				' neither this setter nor the valTblWorkCode setter touches it.
				If Me._valTblWorkCode.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldTimeCardWorkCodeID = value
				Me.SendPropertyChanged("fldTimeCardWorkCodeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable.Equals compares the full Date value, time of day included, so moving only the time
	''' still counts as a change and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardStartTime", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardStartTime() As System.Nullable(Of Date)
		Get
			Return Me._fldTimeCardStartTime
		End Get
		Set
			If ((Me._fldTimeCardStartTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardStartTime = value
				Me.SendPropertyChanged("fldTimeCardStartTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing here checks this against fldTimeCardStartTime. An end earlier than the start is
	''' stored as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardEndTime", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardEndTime() As System.Nullable(Of Date)
		Get
			Return Me._fldTimeCardEndTime
		End Get
		Set
			If ((Me._fldTimeCardEndTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardEndTime = value
				Me.SendPropertyChanged("fldTimeCardEndTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardTotalTime", DbType:="Float", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardTotalTime() As System.Nullable(Of Double)
		Get
			Return Me._fldTimeCardTotalTime
		End Get
		Set
			If ((Me._fldTimeCardTotalTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardTotalTime = value
				Me.SendPropertyChanged("fldTimeCardTotalTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kept apart from the start and end times. No code here keeps them on the same day.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardDate() As System.Nullable(Of Date)
		Get
			Return Me._fldTimeCardDate
		End Get
		Set
			If ((Me._fldTimeCardDate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardDate = value
				Me.SendPropertyChanged("fldTimeCardDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Strings are compared with String.Equals, which is ordinal and case sensitive. A change in
	''' letter case alone still raises both events and marks the card modified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardNote", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardNote() As String
		Get
			Return Me._fldTimeCardNote
		End Get
		Set
			If (String.Equals(Me._fldTimeCardNote, value) = false) Then
				Me.SendPropertyChanging
				Me._fldTimeCardNote = value
				Me.SendPropertyChanged("fldTimeCardNote")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored apart from fldTimeCardTotalTime and fldTimeCardMarkUpHrs. This class never derives
	''' one from another.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardBillableTime", DbType:="Float", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardBillableTime() As System.Nullable(Of Double)
		Get
			Return Me._fldTimeCardBillableTime
		End Get
		Set
			If ((Me._fldTimeCardBillableTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardBillableTime = value
				Me.SendPropertyChanged("fldTimeCardBillableTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Boolean has three states: Nothing, False and True. Moving from Nothing to False is
	''' a change and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardBillable", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardBillable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardBillable
		End Get
		Set
			If ((Me._fldTimeCardBillable.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardBillable = value
				Me.SendPropertyChanged("fldTimeCardBillable")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Float rate held as Double, unlike the staff rate and cost, which are Money columns held as
	''' Decimal.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardBillableRate", DbType:="Float", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardBillableRate() As System.Nullable(Of Double)
		Get
			Return Me._fldTimeCardBillableRate
		End Get
		Set
			If ((Me._fldTimeCardBillableRate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardBillableRate = value
				Me.SendPropertyChanged("fldTimeCardBillableRate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as a full DateTime. Nothing here moves it to the start or end of a period.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardPayPeriod", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardPayPeriod() As System.Nullable(Of Date)
		Get
			Return Me._fldTimeCardPayPeriod
		End Get
		Set
			If ((Me._fldTimeCardPayPeriod.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardPayPeriod = value
				Me.SendPropertyChanged("fldTimeCardPayPeriod")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardReconciled", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardReconciled() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardReconciled
		End Get
		Set
			If ((Me._fldTimeCardReconciled.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardReconciled = value
				Me.SendPropertyChanged("fldTimeCardReconciled")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This column has no association here, unlike fldTimeCardInvoiceID, so it can be changed at
	''' any time without a reference guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardInvoiceCodeID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardInvoiceCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardInvoiceCodeID
		End Get
		Set
			If ((Me._fldTimeCardInvoiceCodeID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardInvoiceCodeID = value
				Me.SendPropertyChanged("fldTimeCardInvoiceCodeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not linked to tblInvoice. Assigning or clearing the invoice reference leaves this flag as it
	''' was.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardInvoiced", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardInvoiced() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardInvoiced
		End Get
		Set
			If ((Me._fldTimeCardInvoiced.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardInvoiced = value
				Me.SendPropertyChanged("fldTimeCardInvoiced")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardMarkUpHrs", DbType:="Float", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardMarkUpHrs() As System.Nullable(Of Double)
		Get
			Return Me._fldTimeCardMarkUpHrs
		End Get
		Set
			If ((Me._fldTimeCardMarkUpHrs.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardMarkUpHrs = value
				Me.SendPropertyChanged("fldTimeCardMarkUpHrs")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Money column held as Decimal, so amounts keep exact cents rather than binary fractions.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardMarkUpDollars", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardMarkUpDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTimeCardMarkUpDollars
		End Get
		Set
			If ((Me._fldTimeCardMarkUpDollars.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardMarkUpDollars = value
				Me.SendPropertyChanged("fldTimeCardMarkUpDollars")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Independent of tblTimeCardExpenses. Adding expense rows does not set this flag; the attach
	''' callback touches only the child's link.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardExpense", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardExpense() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardExpense
		End Get
		Set
			If ((Me._fldTimeCardExpense.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardExpense = value
				Me.SendPropertyChanged("fldTimeCardExpense")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Likewise independent of tblTimeCardMileages. Mileage rows can exist while this stays Nothing
	''' or False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardMileage", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardMileage() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardMileage
		End Get
		Set
			If ((Me._fldTimeCardMileage.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardMileage = value
				Me.SendPropertyChanged("fldTimeCardMileage")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain integer with no association in this class, so no referenced row is checked or loaded
	''' when it changes. The same holds for fldProjectStatusID and fldEventStatusID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStatusID
		End Get
		Set
			If ((Me._fldStatusID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldStatusID = value
				Me.SendPropertyChanged("fldStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardInvoiceThisCard", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardInvoiceThisCard() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardInvoiceThisCard
		End Get
		Set
			If ((Me._fldTimeCardInvoiceThisCard.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardInvoiceThisCard = value
				Me.SendPropertyChanged("fldTimeCardInvoiceThisCard")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not kept in step with fldTimeCardWorkCodeID or valTblWorkCode. Callers must set it
	''' themselves.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardWCNumericID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardWCNumericID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardWCNumericID
		End Get
		Set
			If ((Me._fldTimeCardWCNumericID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardWCNumericID = value
				Me.SendPropertyChanged("fldTimeCardWCNumericID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldProjectStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectStatusID
		End Get
		Set
			If ((Me._fldProjectStatusID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusID = value
				Me.SendPropertyChanged("fldProjectStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHistoryID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldHistoryID() As System.Nullable(Of Integer)
		Get
			Return Me._fldHistoryID
		End Get
		Set
			If ((Me._fldHistoryID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldHistoryID = value
				Me.SendPropertyChanged("fldHistoryID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldTimeCardSource and fldTimeCardSourceID are two independent integers. Nothing here checks
	''' that they agree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardSource", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardSource() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardSource
		End Get
		Set
			If ((Me._fldTimeCardSource.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardSource = value
				Me.SendPropertyChanged("fldTimeCardSource")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardSourceID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardSourceID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTimeCardSourceID
		End Get
		Set
			If ((Me._fldTimeCardSourceID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardSourceID = value
				Me.SendPropertyChanged("fldTimeCardSourceID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting this flag does not stamp fldImportDate. Each must be assigned on its own.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldImported", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldImported() As System.Nullable(Of Boolean)
		Get
			Return Me._fldImported
		End Get
		Set
			If ((Me._fldImported.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldImported = value
				Me.SendPropertyChanged("fldImported")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldImportDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldImportDate() As System.Nullable(Of Date)
		Get
			Return Me._fldImportDate
		End Get
		Set
			If ((Me._fldImportDate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldImportDate = value
				Me.SendPropertyChanged("fldImportDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not computed here from fldTimeCardStaffRate and a time value. Whatever the caller assigns is
	''' saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardStaffCost", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardStaffCost() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTimeCardStaffCost
		End Get
		Set
			If ((Me._fldTimeCardStaffCost.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardStaffCost = value
				Me.SendPropertyChanged("fldTimeCardStaffCost")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffEditingID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldStaffEditingID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStaffEditingID
		End Get
		Set
			If ((Me._fldStaffEditingID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldStaffEditingID = value
				Me.SendPropertyChanged("fldStaffEditingID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The constructor does not fill this in. The column is not marked as database generated, so
	''' the insert sends whatever the field holds, with Nothing becoming NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldCreatedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldCreatedDate
		End Get
		Set
			If ((Me._fldCreatedDate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldCreatedDate = value
				Me.SendPropertyChanged("fldCreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedBy", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldCreatedBy() As System.Nullable(Of Integer)
		Get
			Return Me._fldCreatedBy
		End Get
		Set
			If ((Me._fldCreatedBy.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldCreatedBy = value
				Me.SendPropertyChanged("fldCreatedBy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setters of other columns never update this or fldModifiedBy. Modification stamps must be set
	''' explicitly before saving.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldModifiedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldModifiedDate
		End Get
		Set
			If ((Me._fldModifiedDate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldModifiedDate = value
				Me.SendPropertyChanged("fldModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldModifiedBy() As System.Nullable(Of Integer)
		Get
			Return Me._fldModifiedBy
		End Get
		Set
			If ((Me._fldModifiedBy.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldModifiedBy = value
				Me.SendPropertyChanged("fldModifiedBy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardStaffRate", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardStaffRate() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTimeCardStaffRate
		End Get
		Set
			If ((Me._fldTimeCardStaffRate.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardStaffRate = value
				Me.SendPropertyChanged("fldTimeCardStaffRate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardPayable", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardPayable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTimeCardPayable
		End Get
		Set
			If ((Me._fldTimeCardPayable.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardPayable = value
				Me.SendPropertyChanged("fldTimeCardPayable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSentToPayable", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldSentToPayable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldSentToPayable
		End Get
		Set
			If ((Me._fldSentToPayable.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldSentToPayable = value
				Me.SendPropertyChanged("fldSentToPayable")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Compared ordinally, like the other string columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldQBErrorDescription() As String
		Get
			Return Me._fldQBErrorDescription
		End Get
		Set
			If (String.Equals(Me._fldQBErrorDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldQBErrorDescription = value
				Me.SendPropertyChanged("fldQBErrorDescription")
			End If
		End Set
	End Property
	
	''' <summary>
	''' fldBillID and fldBillLineID are plain integers with no association here, so nothing ties
	''' them to any loaded row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldBillID() As System.Nullable(Of Integer)
		Get
			Return Me._fldBillID
		End Get
		Set
			If ((Me._fldBillID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldBillID = value
				Me.SendPropertyChanged("fldBillID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillLineID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldBillLineID() As System.Nullable(Of Integer)
		Get
			Return Me._fldBillLineID
		End Get
		Set
			If ((Me._fldBillLineID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldBillLineID = value
				Me.SendPropertyChanged("fldBillLineID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillDateTime", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldBillDateTime() As System.Nullable(Of Date)
		Get
			Return Me._fldBillDateTime
		End Get
		Set
			If ((Me._fldBillDateTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldBillDateTime = value
				Me.SendPropertyChanged("fldBillDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardPayableTime", DbType:="Float", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldTimeCardPayableTime() As System.Nullable(Of Double)
		Get
			Return Me._fldTimeCardPayableTime
		End Get
		Set
			If ((Me._fldTimeCardPayableTime.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldTimeCardPayableTime = value
				Me.SendPropertyChanged("fldTimeCardPayableTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEventStatusID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldEventStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldEventStatusID
		End Get
		Set
			If ((Me._fldEventStatusID.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldEventStatusID = value
				Me.SendPropertyChanged("fldEventStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIsTaxable", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldIsTaxable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldIsTaxable
		End Get
		Set
			If ((Me._fldIsTaxable.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldIsTaxable = value
				Me.SendPropertyChanged("fldIsTaxable")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An NVarChar(MAX) text column. Because it is compared as a whole string, rewriting it with
	''' the same text raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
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
	''' AutoSync.Always refreshes this from the database after every insert and update. IsVersion
	''' makes it the concurrency token: an update or delete whose version no longer matches the
	''' stored row fails with a change conflict.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			If (System.Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing in this class sets this flag when other columns change. The caller is responsible
	''' for it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBDirty", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldQBDirty() As System.Nullable(Of Boolean)
		Get
			Return Me._fldQBDirty
		End Get
		Set
			If ((Me._fldQBDirty.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fldQBDirty = value
				Me.SendPropertyChanged("fldQBDirty")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter keeps the existing collection object. Assign swaps its contents, so the detach
	''' callback runs for the children that leave and the attach callback for those that arrive.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblTimeCard_tblTimeCardExpense", Storage:="_tblTimeCardExpenses", ThisKey:="fldTimeCardID", OtherKey:="fldTCExpenseTimeCardID")>  _
	Public Property tblTimeCardExpenses() As System.Data.Linq.EntitySet(Of tblTimeCardExpense)
		Get
			Return Me._tblTimeCardExpenses
		End Get
		Set
			Me._tblTimeCardExpenses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as the expense collection, matched on fldTCMileageTimeCardID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblTimeCard_tblTimeCardMileage", Storage:="_tblTimeCardMileages", ThisKey:="fldTimeCardID", OtherKey:="fldTCMileageTimeCardID")>  _
	Public Property tblTimeCardMileages() As System.Data.Linq.EntitySet(Of tblTimeCardMileage)
		Get
			Return Me._tblTimeCardMileages
		End Get
		Set
			Me._tblTimeCardMileages.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblTimeCard", Storage:="_tblProject", ThisKey:="fldTimeCardProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			' Proceeds when the project differs, or when the reference has never been loaded or
			' assigned. Even assigning Nothing to a fresh card therefore goes through, marks the
			' reference as assigned, and from then on locks fldTimeCardProjectID.
			If ((System.Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old link is cleared before the card is removed from the old project's
				' collection, so the reference is already empty while that collection handles the
				' removal.
				If (Not (previousValue) Is Nothing) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblTimeCards.Remove(Me)
				End If
				Me._tblProject.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblTimeCards.Add(Me)
					' Writes the field, not the fldTimeCardProjectID property. The reference now
					' counts as assigned, so the property would throw. For example, a project with
					' fldProjectID 42 leaves 42 here, and Nothing leaves the key Nothing.
					Me._fldTimeCardProjectID = value.fldProjectID
				Else
					Me._fldTimeCardProjectID = CType(Nothing, Integer?)
				End If
				' Only tblProject is announced. No PropertyChanged fires for fldTimeCardProjectID,
				' even though its value changed.
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Works like tblProject, keyed on fldInvoiceID. It does not touch fldTimeCardInvoiced or any
	''' other invoice flag.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblTimeCard", Storage:="_tblInvoice", ThisKey:="fldTimeCardInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=true)>  _
	Public Property tblInvoice() As tblInvoice
		Get
			Return Me._tblInvoice.Entity
		End Get
		Set
			Dim previousValue As tblInvoice = Me._tblInvoice.Entity
			If ((System.Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblInvoice.Entity = Nothing
					previousValue.tblTimeCards.Remove(Me)
				End If
				Me._tblInvoice.Entity = value
				If (Not (value) Is Nothing) Then
					' The card is added to the new invoice's tblTimeCards only after the reference
					' is set, so the new parent sees a card that already points at it.
					value.tblTimeCards.Add(Me)
					Me._fldTimeCardInvoiceID = value.fldInvoiceID
				Else
					Me._fldTimeCardInvoiceID = CType(Nothing, Integer?)
				End If
				Me.SendPropertyChanged("tblInvoice")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same linking steps, keyed on fldWorkCodeID. For example, switching from work code 3 to 5
	''' removes the card from code 3's tblTimeCards, adds it to code 5's, and sets the key to 5.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblWorkCode_tblTimeCard", Storage:="_valTblWorkCode", ThisKey:="fldTimeCardWorkCodeID", OtherKey:="fldWorkCodeID", IsForeignKey:=true)>  _
	Public Property valTblWorkCode() As valTblWorkCode
		Get
			Return Me._valTblWorkCode.Entity
		End Get
		Set
			Dim previousValue As valTblWorkCode = Me._valTblWorkCode.Entity
			If ((System.Object.Equals(previousValue, value) = false)  _
						OrElse (Me._valTblWorkCode.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._valTblWorkCode.Entity = Nothing
					previousValue.tblTimeCards.Remove(Me)
				End If
				Me._valTblWorkCode.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblTimeCards.Add(Me)
					Me._fldTimeCardWorkCodeID = value.fldWorkCodeID
				Else
					Me._fldTimeCardWorkCodeID = CType(Nothing, Integer?)
				End If
				Me.SendPropertyChanged("valTblWorkCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same linking steps for the employee. Setting Nothing removes the card from the previous
	''' employee's tblTimeCards and clears fldTimeCardEmployeeID, but raises no event under that
	''' key's name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblTimeCard", Storage:="_tblEmployee", ThisKey:="fldTimeCardEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
	Public Property tblEmployee() As tblEmployee
		Get
			Return Me._tblEmployee.Entity
		End Get
		Set
			Dim previousValue As tblEmployee = Me._tblEmployee.Entity
			If ((System.Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblEmployee.Entity = Nothing
					previousValue.tblTimeCards.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblTimeCards.Add(Me)
					Me._fldTimeCardEmployeeID = value.fldEmployeeID
				Else
					Me._fldTimeCardEmployeeID = CType(Nothing, Integer?)
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable hook that the column and reference setters and the attach and detach callbacks
	''' call before a change. It checks the event's backing delegate, so nothing is raised when no
	''' one listens. Handlers receive the shared empty-name args.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing notice, this one names the property and builds fresh args per call. It
	''' does so only when someone has subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by _tblTimeCardExpenses when an expense is added. It announces a change on this card
	''' first, then points the expense's tblTimeCard at this card, so both sides agree whichever
	''' side the caller edited.
	''' </summary>
	Private Sub attach_tblTimeCardExpenses(ByVal entity As tblTimeCardExpense)
		Me.SendPropertyChanging
		entity.tblTimeCard = Me
	End Sub
	
	''' <summary>
	''' Called when an expense leaves the collection. It announces a change on this card and clears
	''' the expense's tblTimeCard reference.
	''' </summary>
	Private Sub detach_tblTimeCardExpenses(ByVal entity As tblTimeCardExpense)
		Me.SendPropertyChanging
		entity.tblTimeCard = Nothing
	End Sub
	
	''' <summary>
	''' Mileage version of the attach step. A mileage row added to tblTimeCardMileages ends up
	''' pointing at this card.
	''' </summary>
	Private Sub attach_tblTimeCardMileages(ByVal entity As tblTimeCardMileage)
		Me.SendPropertyChanging
		entity.tblTimeCard = Me
	End Sub
	
	''' <summary>
	''' Mileage version of the detach step. It clears the row's tblTimeCard reference on removal.
	''' </summary>
	Private Sub detach_tblTimeCardMileages(ByVal entity As tblTimeCardMileage)
		Me.SendPropertyChanging
		entity.tblTimeCard = Nothing
	End Sub
End Class
