' Maps each row of dbo.tblInvoice to a LINQ to SQL entity. Each column has a private backing field
' and a public property whose ColumnAttribute names that field and the database type. Every column
' setter runs the same sequence: return early on an equal value, call the partial Changing hook,
' raise PropertyChanging, store the value, raise PropertyChanged with the property name, then call
' the partial Changed hook. A DataContext that tracks the object snapshots original values on
' PropertyChanging, and SubmitChanges later uses that snapshot to find what to update. Seven
' EntitySet collections hold child rows keyed to fldInvoiceID, and their attach and detach
' callbacks keep each child's tblInvoice reference in step. Every column is marked
' UpdateCheck.Never, so concurrency rests on SSMA_TimeStamp as the version column.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Binds the class to dbo.tblInvoice, and the mapper pairs each property with a column through its
''' ColumnAttribute. Implementing both notification interfaces lets a DataContext track edits
''' through events instead of keeping a full copy of every loaded invoice to compare against.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoice")>  _
Public Class tblInvoice
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by every invoice and every property, so PropertyChanging never
	''' allocates. Its empty name means a handler learns that something on the invoice is about to
	''' change, but not which member; the name arrives only later through PropertyChanged.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds the identity key. On a new object it stays 0 until an insert writes the database value
	''' back, and all seven child sets join on it.
	''' </summary>
	Private _fldInvoiceID As Integer
	
	Private _fldInvoiceContactID As System.Nullable(Of Integer)
	
	Private _fldInvoiceNumber As System.Nullable(Of Integer)
	
	Private _fldInvoiceDate As System.Nullable(Of DateTime)
	
	Private _fldInvoiceReconciled As System.Nullable(Of Boolean)
	
	Private _fldInvoiceSummaryAmount As System.Nullable(Of Decimal)
	
	Private _fldInvoiceAmount As System.Nullable(Of Decimal)
	
	Private _fldInvoiceTypeID As System.Nullable(Of Integer)
	
	Private _fldInvoicePrintInvoiceNumber As System.Nullable(Of Boolean)
	
	Private _fldInvoiceIncludeBillingHeading As System.Nullable(Of Boolean)
	
	Private _fldInvoiceBillingHeading As String
	
	Private _fldInvoiceBillingDesc As String
	
	Private _fldInvoiceIncludeBillingClosing As System.Nullable(Of Boolean)
	
	Private _fldInvoiceBillingClosing As String
	
	Private _fldInvoiceToBePrinted As System.Nullable(Of Boolean)
	
	Private _fldInvoiceCompanyName As String
	
	Private _fldInvoiceCompanyAddressLine1 As String
	
	Private _fldInvoiceCompanyAddressLine2 As String
	
	Private _fldInvoiceCompanyCity As String
	
	Private _fldInvoiceCompanyState As String
	
	''' <summary>
	''' The Storage string on fldInvoicecompanyZip spells this field with the same lowercase c.
	''' Visual Basic ignores case in identifiers, but the string is matched against the declared
	''' name, so keep both spellings in step when renaming.
	''' </summary>
	Private _fldInvoicecompanyZip As String
	
	Private _fldInvoiceBillingAddress As String
	
	Private _fldInvoiceStatusID As System.Nullable(Of Integer)
	
	Private _fldInvoicePrintOnLetterhead As System.Nullable(Of Boolean)
	
	Private _fldInvoiceTotalLineDescription As String
	
	''' <summary>
	''' Lowercase i, matched exactly by its Storage string. This column is separate from
	''' _fldInvoiceBalanceTotal further down.
	''' </summary>
	Private _fldinvoiceBalance As System.Nullable(Of Decimal)
	
	Private _fldInvoiceSelectForPayment As System.Nullable(Of Boolean)
	
	Private _fldInvoiceDiscountDesc As String
	
	Private _fldInvoiceDiscount As System.Nullable(Of Decimal)
	
	Private _fldInvoiceIncludeExpense As System.Nullable(Of Boolean)
	
	Private _fldInvoiceShowSubtotal As System.Nullable(Of Boolean)
	
	Private _fldInvoicePrintAging As System.Nullable(Of Boolean)
	
	Private _fldInvoicePrintPrevBalancePayment As System.Nullable(Of Boolean)
	
	Private _fldInvoiceLblPreviousBalanceDesc As String
	
	Private _fldInvoiceLblPaymentDesc As String
	
	Private _fldInvoiceLblTotalBalanceDueDesc As String
	
	Private _fldInvoiceIncludeLine As System.Nullable(Of Boolean)
	
	Private _fldInvoiceDblUnderline As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Starts as Nothing on a new object, even though its column is NOT NULL.
	''' </summary>
	Private _fldInvoiceFontType As String
	
	''' <summary>
	''' Unlike most fields here, this is a plain Integer. A new invoice carries 0, and that 0 is
	''' written to the NOT NULL column unless a caller sets another size.
	''' </summary>
	Private _fldInvoiceFontSize As Integer
	
	Private _fldInvoiceSupressPennies As System.Nullable(Of Boolean)
	
	Private _fldInvoiceExpenseOverrideAmount As System.Nullable(Of Decimal)
	
	Private _fldInvoiceExpenseOverrideDesc As String
	
	Private _fldDateSortedHideHours As System.Nullable(Of Boolean)
	
	Private _fldDateSortedHideStaff As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Short matches SQL SmallInt, from -32768 to 32767.
	''' </summary>
	Private _fldExpenseOverride As System.Nullable(Of Short)
	
	Private _fldInvoiceGLID As System.Nullable(Of Integer)
	
	Private _fldInvoiceUseLetterheadGraphic As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Lowercase i again, matched by the Storage string and the name passed to SendPropertyChanged.
	''' </summary>
	Private _fldinvoiceZeroAmountDesc As String
	
	Private _fldInvoiceBalanceTotal As System.Nullable(Of Decimal)
	
	Private _fldInvoiceDefaultPrintHours As System.Nullable(Of Boolean)
	
	Private _fldInvoiceDefaultPrintRates As System.Nullable(Of Boolean)
	
	Private _fldInvoiceDefaultPrintColumns As System.Nullable(Of Boolean)
	
	Private _fldDateSortedHideRate As System.Nullable(Of Boolean)
	
	Private _fldLetterShowRates As System.Nullable(Of Boolean)
	
	Private _fldInvoiceUnderlineTotal As System.Nullable(Of Boolean)
	
	Private _fldInvoiceTotalLineDescriptionExp As String
	
	Private _fldInvoiceDefaultLongWorkCodes As System.Nullable(Of Boolean)
	
	Private _fldInvoiceTypeNewID As System.Nullable(Of Integer)
	
	Private _fldInvoiceLevelofDetail As System.Nullable(Of Integer)
	
	Private _fldHasLateCharge As System.Nullable(Of Boolean)
	
	Private _fldLateChargeType As System.Nullable(Of Integer)
	
	''' <summary>
	''' Double backs a SQL Float column, so the value is binary floating point rather than exact
	''' decimal.
	''' </summary>
	Private _fldLateChargeInterestRate As System.Nullable(Of Double)
	
	Private _fldLateChargeFlatFee As System.Nullable(Of Decimal)
	
	Private _fldLateChargeEnable As System.Nullable(Of Boolean)
	
	Private _fldLateChargeDescription As String
	
	Private _fldInvoiceDefaultToBeEmailed As System.Nullable(Of Boolean)
	
	Private _fldInvoiceDefaultEmailFormat As System.Nullable(Of Integer)
	
	Private _fldInvoicePrintTimeCardNotes As System.Nullable(Of Boolean)
	
	Private _fldInvoiceInlineExpenses As System.Nullable(Of Boolean)
	
	Private _fldInvoicePrintWorkCodes As System.Nullable(Of Boolean)
	
	Private _fldInvoiceNetDays As System.Nullable(Of Integer)
	
	Private _fldAddedToQB As System.Nullable(Of Boolean)
	
	Private _fldQBID As String
	
	Private _fldQBHide As System.Nullable(Of Boolean)
	
	Private _fldInvoicePrintAmounts As System.Nullable(Of Boolean)
	
	Private _fldInvoiceProjectID As System.Nullable(Of Integer)
	
	Private _fldQBErrorDescription As String
	
	Private _fldInvoiceNowDate As System.Nullable(Of DateTime)
	
	Private _fldInvoiceHideZeroTimeCards As System.Nullable(Of Boolean)
	
	Private _fldAudit As String
	
	Private _fldApplyAmount As System.Nullable(Of Decimal)
	
	Private _fldInvoiceIncludeExpenseNotes As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Nothing on a new object. It is filled from the database on load and refreshed after every
	''' insert and update through AutoSync.Always.
	''' </summary>
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _fldInvoicePrintExpense As System.Nullable(Of Boolean)
	
	Private _fldQBInvoiceClassListID As String
	
	''' <summary>
	''' Each of the seven sets is created once in New and never replaced. The association setters
	''' copy into the existing set with Assign, so the attach and detach callbacks stay wired for
	''' the object's whole life.
	''' </summary>
	Private _tblInvoiceDepartmentDescriptions As System.Data.Linq.EntitySet(Of tblInvoiceDepartmentDescription)
	
	Private _tblInvoiceGroupDescriptions As System.Data.Linq.EntitySet(Of tblInvoiceGroupDescription)
	
	Private _tblInvoiceProjectDescriptions As System.Data.Linq.EntitySet(Of tblInvoiceProjectDescription)
	
	Private _tblInvoiceStaffDescriptions As System.Data.Linq.EntitySet(Of tblInvoiceStaffDescription)
	
	Private _tblInvoiceWorkCodeDescriptions As System.Data.Linq.EntitySet(Of tblInvoiceWorkCodeDescription)
	
	Private _tblPaymentInvoices As System.Data.Linq.EntitySet(Of tblPaymentInvoice)
	
	''' <summary>
	''' Time cards join on their fldTimeCardInvoiceID column rather than a column named
	''' fldInvoiceID.
	''' </summary>
	Private _tblTimeCards As System.Data.Linq.EntitySet(Of tblTimeCard)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnfldInvoiceIDChanging(ByVal value As Integer)
	End Sub
	Partial Private Sub OnfldInvoiceIDChanged()
	End Sub
	Partial Private Sub OnfldInvoiceContactIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceContactIDChanged()
	End Sub
	Partial Private Sub OnfldInvoiceNumberChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceNumberChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDateChanging(ByVal value As System.Nullable(Of DateTime))
	End Sub
	Partial Private Sub OnfldInvoiceDateChanged()
	End Sub
	Partial Private Sub OnfldInvoiceReconciledChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceReconciledChanged()
	End Sub
	Partial Private Sub OnfldInvoiceSummaryAmountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldInvoiceSummaryAmountChanged()
	End Sub
	Partial Private Sub OnfldInvoiceAmountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldInvoiceAmountChanged()
	End Sub
	Partial Private Sub OnfldInvoiceTypeIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceTypeIDChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintInvoiceNumberChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintInvoiceNumberChanged()
	End Sub
	Partial Private Sub OnfldInvoiceIncludeBillingHeadingChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceIncludeBillingHeadingChanged()
	End Sub
	Partial Private Sub OnfldInvoiceBillingHeadingChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceBillingHeadingChanged()
	End Sub
	Partial Private Sub OnfldInvoiceBillingDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceBillingDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceIncludeBillingClosingChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceIncludeBillingClosingChanged()
	End Sub
	Partial Private Sub OnfldInvoiceBillingClosingChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceBillingClosingChanged()
	End Sub
	Partial Private Sub OnfldInvoiceToBePrintedChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceToBePrintedChanged()
	End Sub
	Partial Private Sub OnfldInvoiceCompanyNameChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceCompanyNameChanged()
	End Sub
	Partial Private Sub OnfldInvoiceCompanyAddressLine1Changing(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceCompanyAddressLine1Changed()
	End Sub
	Partial Private Sub OnfldInvoiceCompanyAddressLine2Changing(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceCompanyAddressLine2Changed()
	End Sub
	Partial Private Sub OnfldInvoiceCompanyCityChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceCompanyCityChanged()
	End Sub
	Partial Private Sub OnfldInvoiceCompanyStateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceCompanyStateChanged()
	End Sub
	Partial Private Sub OnfldInvoicecompanyZipChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoicecompanyZipChanged()
	End Sub
	Partial Private Sub OnfldInvoiceBillingAddressChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceBillingAddressChanged()
	End Sub
	Partial Private Sub OnfldInvoiceStatusIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceStatusIDChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintOnLetterheadChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintOnLetterheadChanged()
	End Sub
	Partial Private Sub OnfldInvoiceTotalLineDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceTotalLineDescriptionChanged()
	End Sub
	Partial Private Sub OnfldinvoiceBalanceChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldinvoiceBalanceChanged()
	End Sub
	Partial Private Sub OnfldInvoiceSelectForPaymentChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceSelectForPaymentChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDiscountDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceDiscountDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDiscountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldInvoiceDiscountChanged()
	End Sub
	Partial Private Sub OnfldInvoiceIncludeExpenseChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceIncludeExpenseChanged()
	End Sub
	Partial Private Sub OnfldInvoiceShowSubtotalChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceShowSubtotalChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintAgingChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintAgingChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintPrevBalancePaymentChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintPrevBalancePaymentChanged()
	End Sub
	Partial Private Sub OnfldInvoiceLblPreviousBalanceDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceLblPreviousBalanceDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceLblPaymentDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceLblPaymentDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceLblTotalBalanceDueDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceLblTotalBalanceDueDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceIncludeLineChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceIncludeLineChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDblUnderlineChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDblUnderlineChanged()
	End Sub
	Partial Private Sub OnfldInvoiceFontTypeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceFontTypeChanged()
	End Sub
	Partial Private Sub OnfldInvoiceFontSizeChanging(ByVal value As Integer)
	End Sub
	Partial Private Sub OnfldInvoiceFontSizeChanged()
	End Sub
	Partial Private Sub OnfldInvoiceSupressPenniesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceSupressPenniesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceExpenseOverrideAmountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldInvoiceExpenseOverrideAmountChanged()
	End Sub
	Partial Private Sub OnfldInvoiceExpenseOverrideDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceExpenseOverrideDescChanged()
	End Sub
	Partial Private Sub OnfldDateSortedHideHoursChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldDateSortedHideHoursChanged()
	End Sub
	Partial Private Sub OnfldDateSortedHideStaffChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldDateSortedHideStaffChanged()
	End Sub
	Partial Private Sub OnfldExpenseOverrideChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnfldExpenseOverrideChanged()
	End Sub
	Partial Private Sub OnfldInvoiceGLIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceGLIDChanged()
	End Sub
	Partial Private Sub OnfldInvoiceUseLetterheadGraphicChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceUseLetterheadGraphicChanged()
	End Sub
	Partial Private Sub OnfldinvoiceZeroAmountDescChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldinvoiceZeroAmountDescChanged()
	End Sub
	Partial Private Sub OnfldInvoiceBalanceTotalChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldInvoiceBalanceTotalChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintHoursChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintHoursChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintRatesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintRatesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintColumnsChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultPrintColumnsChanged()
	End Sub
	Partial Private Sub OnfldDateSortedHideRateChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldDateSortedHideRateChanged()
	End Sub
	Partial Private Sub OnfldLetterShowRatesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldLetterShowRatesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceUnderlineTotalChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceUnderlineTotalChanged()
	End Sub
	Partial Private Sub OnfldInvoiceTotalLineDescriptionExpChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldInvoiceTotalLineDescriptionExpChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultLongWorkCodesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultLongWorkCodesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceTypeNewIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceTypeNewIDChanged()
	End Sub
	Partial Private Sub OnfldInvoiceLevelofDetailChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceLevelofDetailChanged()
	End Sub
	Partial Private Sub OnfldHasLateChargeChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldHasLateChargeChanged()
	End Sub
	Partial Private Sub OnfldLateChargeTypeChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldLateChargeTypeChanged()
	End Sub
	Partial Private Sub OnfldLateChargeInterestRateChanging(ByVal value As System.Nullable(Of Double))
	End Sub
	Partial Private Sub OnfldLateChargeInterestRateChanged()
	End Sub
	Partial Private Sub OnfldLateChargeFlatFeeChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldLateChargeFlatFeeChanged()
	End Sub
	Partial Private Sub OnfldLateChargeEnableChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldLateChargeEnableChanged()
	End Sub
	Partial Private Sub OnfldLateChargeDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldLateChargeDescriptionChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultToBeEmailedChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultToBeEmailedChanged()
	End Sub
	Partial Private Sub OnfldInvoiceDefaultEmailFormatChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceDefaultEmailFormatChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintTimeCardNotesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintTimeCardNotesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceInlineExpensesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceInlineExpensesChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintWorkCodesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintWorkCodesChanged()
	End Sub
	Partial Private Sub OnfldInvoiceNetDaysChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceNetDaysChanged()
	End Sub
	Partial Private Sub OnfldAddedToQBChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldAddedToQBChanged()
	End Sub
	Partial Private Sub OnfldQBIDChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldQBIDChanged()
	End Sub
	Partial Private Sub OnfldQBHideChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldQBHideChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintAmountsChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintAmountsChanged()
	End Sub
	Partial Private Sub OnfldInvoiceProjectIDChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnfldInvoiceProjectIDChanged()
	End Sub
	Partial Private Sub OnfldQBErrorDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldQBErrorDescriptionChanged()
	End Sub
	Partial Private Sub OnfldInvoiceNowDateChanging(ByVal value As System.Nullable(Of DateTime))
	End Sub
	Partial Private Sub OnfldInvoiceNowDateChanged()
	End Sub
	Partial Private Sub OnfldInvoiceHideZeroTimeCardsChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceHideZeroTimeCardsChanged()
	End Sub
	Partial Private Sub OnfldAuditChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldAuditChanged()
	End Sub
	Partial Private Sub OnfldApplyAmountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnfldApplyAmountChanged()
	End Sub
	Partial Private Sub OnfldInvoiceIncludeExpenseNotesChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoiceIncludeExpenseNotesChanged()
	End Sub
	Partial Private Sub OnSSMA_TimeStampChanging(ByVal value As System.Data.Linq.Binary)
	End Sub
	Partial Private Sub OnSSMA_TimeStampChanged()
	End Sub
	Partial Private Sub OnfldInvoicePrintExpenseChanging(ByVal value As System.Nullable(Of Boolean))
	End Sub
	Partial Private Sub OnfldInvoicePrintExpenseChanged()
	End Sub
	Partial Private Sub OnfldQBInvoiceClassListIDChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnfldQBInvoiceClassListIDChanged()
	End Sub
	#End Region
	
	''' <summary>
	''' The child collections get their attach and detach callbacks before OnCreated runs. A
	''' partial OnCreated can already add children and have their back references set.
	''' </summary>
	Public Sub New()
		MyBase.New
		' Each set calls its two methods on every add and remove, keeping each child's tblInvoice
		' reference in step with membership.
		Me._tblInvoiceDepartmentDescriptions = New System.Data.Linq.EntitySet(Of tblInvoiceDepartmentDescription)(AddressOf Me.attach_tblInvoiceDepartmentDescriptions, AddressOf Me.detach_tblInvoiceDepartmentDescriptions)
		Me._tblInvoiceGroupDescriptions = New System.Data.Linq.EntitySet(Of tblInvoiceGroupDescription)(AddressOf Me.attach_tblInvoiceGroupDescriptions, AddressOf Me.detach_tblInvoiceGroupDescriptions)
		Me._tblInvoiceProjectDescriptions = New System.Data.Linq.EntitySet(Of tblInvoiceProjectDescription)(AddressOf Me.attach_tblInvoiceProjectDescriptions, AddressOf Me.detach_tblInvoiceProjectDescriptions)
		Me._tblInvoiceStaffDescriptions = New System.Data.Linq.EntitySet(Of tblInvoiceStaffDescription)(AddressOf Me.attach_tblInvoiceStaffDescriptions, AddressOf Me.detach_tblInvoiceStaffDescriptions)
		Me._tblInvoiceWorkCodeDescriptions = New System.Data.Linq.EntitySet(Of tblInvoiceWorkCodeDescription)(AddressOf Me.attach_tblInvoiceWorkCodeDescriptions, AddressOf Me.detach_tblInvoiceWorkCodeDescriptions)
		Me._tblPaymentInvoices = New System.Data.Linq.EntitySet(Of tblPaymentInvoice)(AddressOf Me.attach_tblPaymentInvoices, AddressOf Me.detach_tblPaymentInvoices)
		Me._tblTimeCards = New System.Data.Linq.EntitySet(Of tblTimeCard)(AddressOf Me.attach_tblTimeCards, AddressOf Me.detach_tblTimeCards)
		OnCreated
	End Sub
	
	''' <summary>
	''' Identity primary key. IsDbGenerated keeps it out of the INSERT, and AutoSync.OnInsert reads
	''' the generated number back after SubmitChanges, so a new invoice shows 0 before the insert
	''' and the database value after. LINQ to SQL refuses to submit a changed key on an invoice it
	''' already tracks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceID() As Integer
		Get
			Return Me._fldInvoiceID
		End Get
		Set
			' Compares as plain integers. Assigning the same ID again raises no events and leaves
			' the tracker's view of the row untouched.
			If ((Me._fldInvoiceID = value)  _
						= false) Then
				' The Changing hook runs before any event. A hook that throws leaves the field and
				' all listeners untouched.
				Me.OnfldInvoiceIDChanging(value)
				' Must come before the store. The tracker copies original values on this event,
				' and raising it after the assignment would put the new value into the snapshot,
				' so the edit would never reach the database.
				Me.SendPropertyChanging
				Me._fldInvoiceID = value
				' Bound controls and other listeners refresh off this string, so it must match the
				' property name exactly.
				Me.SendPropertyChanged("fldInvoiceID")
				' By the time the Changed hook runs, the new value is stored and both events have
				' been raised.
				Me.OnfldInvoiceIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceContactID
		End Get
		Set
			' Nullable(Of Integer).Equals treats two Nothings as equal and Nothing as different
			' from 0. Clearing an unset value is silent, while moving from Nothing to 0 raises
			' both events and marks the row modified.
			If (Me._fldInvoiceContactID.Equals(value) = false) Then
				Me.OnfldInvoiceContactIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceContactID = value
				Me.SendPropertyChanged("fldInvoiceContactID")
				Me.OnfldInvoiceContactIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Only the nullable Int type limits this value. The class enforces no uniqueness or range, so
	''' any Integer or Nothing passes the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceNumber() As System.Nullable(Of Integer)
		Get
			' Returns Nothing for a NULL column. Reading .Value on that result throws
			' InvalidOperationException, so callers test HasValue or use GetValueOrDefault, which
			' gives 0.
			Return Me._fldInvoiceNumber
		End Get
		Set
			If (Me._fldInvoiceNumber.Equals(value) = false) Then
				Me.OnfldInvoiceNumberChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceNumber = value
				Me.SendPropertyChanged("fldInvoiceNumber")
				Me.OnfldInvoiceNumberChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL DateTime cannot hold dates before 1753 and rounds to about a third of a millisecond. A
	''' value such as DateTime.MinValue will not store, and fine fractions of a second come back
	''' rounded after a reload.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDate() As System.Nullable(Of DateTime)
		Get
			Return Me._fldInvoiceDate
		End Get
		Set
			' Nullable(Of DateTime).Equals compares ticks only. A value that differs only in Kind,
			' such as Local versus Unspecified at the same ticks, counts as equal and is not
			' stored.
			If (Me._fldInvoiceDate.Equals(value) = false) Then
				Me.OnfldInvoiceDateChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDate = value
				Me.SendPropertyChanged("fldInvoiceDate")
				Me.OnfldInvoiceDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Bit has three states: Nothing, False and True. Nothing.Equals(False) is false, so
	''' setting False on an unset flag is a real change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceReconciled", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceReconciled() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceReconciled
		End Get
		Set
			' Reassigning True over True returns here with no events, so repeated toggling to the
			' same state costs nothing and marks nothing.
			If (Me._fldInvoiceReconciled.Equals(value) = false) Then
				Me.OnfldInvoiceReconciledChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceReconciled = value
				Me.SendPropertyChanged("fldInvoiceReconciled")
				Me.OnfldInvoiceReconciledChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL money keeps four decimal places. A value of 10.123456 is saved as 10.1235, but the
	''' object keeps the longer value until it is reloaded, because this column has no AutoSync.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSummaryAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceSummaryAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceSummaryAmount
		End Get
		Set
			' Decimal equality ignores trailing zeros. With 5.0 stored, setting 5.00 counts as
			' equal, so no event fires and the field keeps 5.0.
			If (Me._fldInvoiceSummaryAmount.Equals(value) = false) Then
				Me.OnfldInvoiceSummaryAmountChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceSummaryAmount = value
				Me.SendPropertyChanged("fldInvoiceSummaryAmount")
				Me.OnfldInvoiceSummaryAmountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Held independently of fldInvoiceSummaryAmount and of the child rows. Nothing here derives
	''' one from another, so whatever a caller sets is what gets saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceAmount
		End Get
		Set
			If (Me._fldInvoiceAmount.Equals(value) = false) Then
				Me.OnfldInvoiceAmountChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceAmount = value
				Me.SendPropertyChanged("fldInvoiceAmount")
				Me.OnfldInvoiceAmountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable Int with no association declared in this class. No navigation object is
	''' kept in step with it; only the number is stored.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceTypeID
		End Get
		Set
			If (Me._fldInvoiceTypeID.Equals(value) = false) Then
				Me.OnfldInvoiceTypeIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceTypeID = value
				Me.SendPropertyChanged("fldInvoiceTypeID")
				Me.OnfldInvoiceTypeIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. An unset value reads as Nothing, not False, so If(x, False) or
	''' GetValueOrDefault is needed where a Boolean is required.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintInvoiceNumber", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintInvoiceNumber() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintInvoiceNumber
		End Get
		Set
			If (Me._fldInvoicePrintInvoiceNumber.Equals(value) = false) Then
				Me.OnfldInvoicePrintInvoiceNumberChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintInvoiceNumber = value
				Me.SendPropertyChanged("fldInvoicePrintInvoiceNumber")
				Me.OnfldInvoicePrintInvoiceNumberChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set independently of the fldInvoiceBillingHeading text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeBillingHeading", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceIncludeBillingHeading() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceIncludeBillingHeading
		End Get
		Set
			If (Me._fldInvoiceIncludeBillingHeading.Equals(value) = false) Then
				Me.OnfldInvoiceIncludeBillingHeadingChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceIncludeBillingHeading = value
				Me.SendPropertyChanged("fldInvoiceIncludeBillingHeading")
				Me.OnfldInvoiceIncludeBillingHeadingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) puts no practical length limit on the text, and the setter neither trims nor
	''' checks it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingHeading", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceBillingHeading() As String
		Get
			Return Me._fldInvoiceBillingHeading
		End Get
		Set
			' String.Equals here is ordinal and case-sensitive. Changing "Total" to "TOTAL" counts
			' as a change, and Nothing counts as different from an empty string, so either switch
			' raises both events.
			If (String.Equals(Me._fldInvoiceBillingHeading, value) = false) Then
				Me.OnfldInvoiceBillingHeadingChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceBillingHeading = value
				Me.SendPropertyChanged("fldInvoiceBillingHeading")
				Me.OnfldInvoiceBillingHeadingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unbounded text. Nothing is saved as NULL, which differs from an empty string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingDesc", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceBillingDesc() As String
		Get
			Return Me._fldInvoiceBillingDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceBillingDesc, value) = false) Then
				Me.OnfldInvoiceBillingDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceBillingDesc = value
				Me.SendPropertyChanged("fldInvoiceBillingDesc")
				Me.OnfldInvoiceBillingDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Independent of fldInvoiceBillingClosing. Clearing the text does not clear this flag, and the
	''' reverse is also true.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeBillingClosing", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceIncludeBillingClosing() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceIncludeBillingClosing
		End Get
		Set
			If (Me._fldInvoiceIncludeBillingClosing.Equals(value) = false) Then
				Me.OnfldInvoiceIncludeBillingClosingChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceIncludeBillingClosing = value
				Me.SendPropertyChanged("fldInvoiceIncludeBillingClosing")
				Me.OnfldInvoiceIncludeBillingClosingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX). Nothing and "" stay distinct both in memory and in the column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingClosing", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceBillingClosing() As String
		Get
			Return Me._fldInvoiceBillingClosing
		End Get
		Set
			If (String.Equals(Me._fldInvoiceBillingClosing, value) = false) Then
				Me.OnfldInvoiceBillingClosingChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceBillingClosing = value
				Me.SendPropertyChanged("fldInvoiceBillingClosing")
				Me.OnfldInvoiceBillingClosingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with the usual three states. Equals separates Nothing from False, so moving
	''' between them marks the row modified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceToBePrinted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceToBePrinted() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceToBePrinted
		End Get
		Set
			If (Me._fldInvoiceToBePrinted.Equals(value) = false) Then
				Me.OnfldInvoiceToBePrintedChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceToBePrinted = value
				Me.SendPropertyChanged("fldInvoiceToBePrinted")
				Me.OnfldInvoiceToBePrintedChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most 50 characters. The setter does not trim or measure the text, so the
	''' limit is met only at the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCompanyName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceCompanyName() As String
		Get
			Return Me._fldInvoiceCompanyName
		End Get
		Set
			If (String.Equals(Me._fldInvoiceCompanyName, value) = false) Then
				Me.OnfldInvoiceCompanyNameChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceCompanyName = value
				Me.SendPropertyChanged("fldInvoiceCompanyName")
				Me.OnfldInvoiceCompanyNameChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' 50 characters at most, with no length check in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCompanyAddressLine1", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceCompanyAddressLine1() As String
		Get
			Return Me._fldInvoiceCompanyAddressLine1
		End Get
		Set
			If (String.Equals(Me._fldInvoiceCompanyAddressLine1, value) = false) Then
				Me.OnfldInvoiceCompanyAddressLine1Changing(value)
				Me.SendPropertyChanging
				Me._fldInvoiceCompanyAddressLine1 = value
				Me.SendPropertyChanged("fldInvoiceCompanyAddressLine1")
				Me.OnfldInvoiceCompanyAddressLine1Changed
			End If
		End Set
	End Property
	
	''' <summary>
	''' May stay Nothing. No rule here requires it when fldInvoiceCompanyAddressLine1 is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCompanyAddressLine2", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceCompanyAddressLine2() As String
		Get
			Return Me._fldInvoiceCompanyAddressLine2
		End Get
		Set
			If (String.Equals(Me._fldInvoiceCompanyAddressLine2, value) = false) Then
				Me.OnfldInvoiceCompanyAddressLine2Changing(value)
				Me.SendPropertyChanging
				Me._fldInvoiceCompanyAddressLine2 = value
				Me.SendPropertyChanged("fldInvoiceCompanyAddressLine2")
				Me.OnfldInvoiceCompanyAddressLine2Changed
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), stored exactly as given, including leading and trailing spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCompanyCity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceCompanyCity() As String
		Get
			Return Me._fldInvoiceCompanyCity
		End Get
		Set
			If (String.Equals(Me._fldInvoiceCompanyCity, value) = false) Then
				Me.OnfldInvoiceCompanyCityChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceCompanyCity = value
				Me.SendPropertyChanged("fldInvoiceCompanyCity")
				Me.OnfldInvoiceCompanyCityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50). The setter accepts any string, including an empty one.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCompanyState", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceCompanyState() As String
		Get
			Return Me._fldInvoiceCompanyState
		End Get
		Set
			If (String.Equals(Me._fldInvoiceCompanyState, value) = false) Then
				Me.OnfldInvoiceCompanyStateChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceCompanyState = value
				Me.SendPropertyChanged("fldInvoiceCompanyState")
				Me.OnfldInvoiceCompanyStateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property, field and SendPropertyChanged name all use the lowercase c. Code that looks
	''' the property up by name must use this exact casing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicecompanyZip", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicecompanyZip() As String
		Get
			Return Me._fldInvoicecompanyZip
		End Get
		Set
			If (String.Equals(Me._fldInvoicecompanyZip, value) = false) Then
				Me.OnfldInvoicecompanyZipChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicecompanyZip = value
				Me.SendPropertyChanged("fldInvoicecompanyZip")
				Me.OnfldInvoicecompanyZipChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX). Multi-line text keeps its line breaks, because nothing here rewrites the
	''' value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingAddress", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceBillingAddress() As String
		Get
			Return Me._fldInvoiceBillingAddress
		End Get
		Set
			If (String.Equals(Me._fldInvoiceBillingAddress, value) = false) Then
				Me.OnfldInvoiceBillingAddressChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceBillingAddress = value
				Me.SendPropertyChanged("fldInvoiceBillingAddress")
				Me.OnfldInvoiceBillingAddressChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Only the number is held; no association is declared from this column in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceStatusID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceStatusID
		End Get
		Set
			If (Me._fldInvoiceStatusID.Equals(value) = false) Then
				Me.OnfldInvoiceStatusIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceStatusID = value
				Me.SendPropertyChanged("fldInvoiceStatusID")
				Me.OnfldInvoiceStatusIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. A caller reading it should decide how to treat Nothing, because the class
	''' supplies no default.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintOnLetterhead", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintOnLetterhead() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintOnLetterhead
		End Get
		Set
			If (Me._fldInvoicePrintOnLetterhead.Equals(value) = false) Then
				Me.OnfldInvoicePrintOnLetterheadChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintOnLetterhead = value
				Me.SendPropertyChanged("fldInvoicePrintOnLetterhead")
				Me.OnfldInvoicePrintOnLetterheadChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Limited to 50 characters. Compare fldInvoiceTotalLineDescriptionExp further down, which
	''' allows 60.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTotalLineDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceTotalLineDescription() As String
		Get
			Return Me._fldInvoiceTotalLineDescription
		End Get
		Set
			If (String.Equals(Me._fldInvoiceTotalLineDescription, value) = false) Then
				Me.OnfldInvoiceTotalLineDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceTotalLineDescription = value
				Me.SendPropertyChanged("fldInvoiceTotalLineDescription")
				Me.OnfldInvoiceTotalLineDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The lowercase i must match across the Storage string, the field, the name passed to
	''' SendPropertyChanged and the On hooks. fldInvoiceBalanceTotal is a separate column with its
	''' own hooks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceBalance", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldinvoiceBalance() As System.Nullable(Of Decimal)
		Get
			Return Me._fldinvoiceBalance
		End Get
		Set
			' Same Decimal equality as the other money columns: 0 and 0.00 are equal, so rewriting
			' a zero balance raises nothing.
			If (Me._fldinvoiceBalance.Equals(value) = false) Then
				Me.OnfldinvoiceBalanceChanging(value)
				Me.SendPropertyChanging
				Me._fldinvoiceBalance = value
				Me.SendPropertyChanged("fldinvoiceBalance")
				Me.OnfldinvoiceBalanceChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set only by callers; nothing in this class changes it on its own.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSelectForPayment", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceSelectForPayment() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceSelectForPayment
		End Get
		Set
			If (Me._fldInvoiceSelectForPayment.Equals(value) = false) Then
				Me.OnfldInvoiceSelectForPaymentChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceSelectForPayment = value
				Me.SendPropertyChanged("fldInvoiceSelectForPayment")
				Me.OnfldInvoiceSelectForPaymentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), set independently of the fldInvoiceDiscount amount.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDiscountDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDiscountDesc() As String
		Get
			Return Me._fldInvoiceDiscountDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceDiscountDesc, value) = false) Then
				Me.OnfldInvoiceDiscountDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDiscountDesc = value
				Me.SendPropertyChanged("fldInvoiceDiscountDesc")
				Me.OnfldInvoiceDiscountDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as given. Nothing here bounds it against fldInvoiceAmount, so a negative value or one
	''' larger than the amount passes the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDiscount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDiscount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceDiscount
		End Get
		Set
			If (Me._fldInvoiceDiscount.Equals(value) = false) Then
				Me.OnfldInvoiceDiscountChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDiscount = value
				Me.SendPropertyChanged("fldInvoiceDiscount")
				Me.OnfldInvoiceDiscountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldInvoicePrintExpense and fldInvoiceIncludeExpenseNotes; none
	''' of the three sets another.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeExpense", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceIncludeExpense() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceIncludeExpense
		End Get
		Set
			If (Me._fldInvoiceIncludeExpense.Equals(value) = false) Then
				Me.OnfldInvoiceIncludeExpenseChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceIncludeExpense = value
				Me.SendPropertyChanged("fldInvoiceIncludeExpense")
				Me.OnfldInvoiceIncludeExpenseChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. An unset value reads as Nothing, not False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceShowSubtotal", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceShowSubtotal() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceShowSubtotal
		End Get
		Set
			If (Me._fldInvoiceShowSubtotal.Equals(value) = false) Then
				Me.OnfldInvoiceShowSubtotalChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceShowSubtotal = value
				Me.SendPropertyChanged("fldInvoiceShowSubtotal")
				Me.OnfldInvoiceShowSubtotalChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with the usual three states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAging", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintAging() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintAging
		End Get
		Set
			If (Me._fldInvoicePrintAging.Equals(value) = false) Then
				Me.OnfldInvoicePrintAgingChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintAging = value
				Me.SendPropertyChanged("fldInvoicePrintAging")
				Me.OnfldInvoicePrintAgingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of the three label texts that follow.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintPrevBalancePayment", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintPrevBalancePayment() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintPrevBalancePayment
		End Get
		Set
			If (Me._fldInvoicePrintPrevBalancePayment.Equals(value) = false) Then
				Me.OnfldInvoicePrintPrevBalancePaymentChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintPrevBalancePayment = value
				Me.SendPropertyChanged("fldInvoicePrintPrevBalancePayment")
				Me.OnfldInvoicePrintPrevBalancePaymentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50). Nothing is saved as NULL rather than an empty label.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceLblPreviousBalanceDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceLblPreviousBalanceDesc() As String
		Get
			Return Me._fldInvoiceLblPreviousBalanceDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceLblPreviousBalanceDesc, value) = false) Then
				Me.OnfldInvoiceLblPreviousBalanceDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceLblPreviousBalanceDesc = value
				Me.SendPropertyChanged("fldInvoiceLblPreviousBalanceDesc")
				Me.OnfldInvoiceLblPreviousBalanceDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), compared ordinally on set, so a change in letter case alone is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceLblPaymentDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceLblPaymentDesc() As String
		Get
			Return Me._fldInvoiceLblPaymentDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceLblPaymentDesc, value) = false) Then
				Me.OnfldInvoiceLblPaymentDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceLblPaymentDesc = value
				Me.SendPropertyChanged("fldInvoiceLblPaymentDesc")
				Me.OnfldInvoiceLblPaymentDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50). The class supplies no default text, so a new invoice starts with Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceLblTotalBalanceDueDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceLblTotalBalanceDueDesc() As String
		Get
			Return Me._fldInvoiceLblTotalBalanceDueDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceLblTotalBalanceDueDesc, value) = false) Then
				Me.OnfldInvoiceLblTotalBalanceDueDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceLblTotalBalanceDueDesc = value
				Me.SendPropertyChanged("fldInvoiceLblTotalBalanceDueDesc")
				Me.OnfldInvoiceLblTotalBalanceDueDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set independently of fldInvoiceDblUnderline; both may be True at once.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeLine", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceIncludeLine() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceIncludeLine
		End Get
		Set
			If (Me._fldInvoiceIncludeLine.Equals(value) = false) Then
				Me.OnfldInvoiceIncludeLineChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceIncludeLine = value
				Me.SendPropertyChanged("fldInvoiceIncludeLine")
				Me.OnfldInvoiceIncludeLineChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. Nothing in this class makes it exclusive with fldInvoiceIncludeLine or
	''' fldInvoiceUnderlineTotal.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDblUnderline", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDblUnderline() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDblUnderline
		End Get
		Set
			If (Me._fldInvoiceDblUnderline.Equals(value) = false) Then
				Me.OnfldInvoiceDblUnderlineChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDblUnderline = value
				Me.SendPropertyChanged("fldInvoiceDblUnderline")
				Me.OnfldInvoiceDblUnderlineChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The only string column declared NOT NULL, with CanBeNull false. A new invoice starts with
	''' Nothing here, so a caller must set it before SubmitChanges or the insert is refused.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFontType", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceFontType() As String
		Get
			Return Me._fldInvoiceFontType
		End Get
		Set
			' An empty string satisfies NOT NULL where Nothing does not. String.Equals treats the
			' two as different, so switching between them raises both events.
			If (String.Equals(Me._fldInvoiceFontType, value) = false) Then
				Me.OnfldInvoiceFontTypeChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceFontType = value
				Me.SendPropertyChanged("fldInvoiceFontType")
				Me.OnfldInvoiceFontTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Non-nullable Integer for a NOT NULL column, so a missing size cannot be represented. A fresh
	''' object writes 0 unless changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFontSize", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceFontSize() As Integer
		Get
			Return Me._fldInvoiceFontSize
		End Get
		Set
			' Plain = comparison. Setting 0 on a fresh object is no change and raises nothing, but
			' 0 is still what gets inserted.
			If ((Me._fldInvoiceFontSize = value)  _
						= false) Then
				Me.OnfldInvoiceFontSizeChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceFontSize = value
				Me.SendPropertyChanged("fldInvoiceFontSize")
				Me.OnfldInvoiceFontSizeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. Its three states are kept exactly as set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSupressPennies", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceSupressPennies() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceSupressPennies
		End Get
		Set
			If (Me._fldInvoiceSupressPennies.Equals(value) = false) Then
				Me.OnfldInvoiceSupressPenniesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceSupressPennies = value
				Me.SendPropertyChanged("fldInvoiceSupressPennies")
				Me.OnfldInvoiceSupressPenniesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money column, rounded to four decimal places by SQL, independent of fldExpenseOverride and
	''' fldInvoiceExpenseOverrideDesc.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceExpenseOverrideAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceExpenseOverrideAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceExpenseOverrideAmount
		End Get
		Set
			If (Me._fldInvoiceExpenseOverrideAmount.Equals(value) = false) Then
				Me.OnfldInvoiceExpenseOverrideAmountChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceExpenseOverrideAmount = value
				Me.SendPropertyChanged("fldInvoiceExpenseOverrideAmount")
				Me.OnfldInvoiceExpenseOverrideAmountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX), stored separately from the override amount.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceExpenseOverrideDesc", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceExpenseOverrideDesc() As String
		Get
			Return Me._fldInvoiceExpenseOverrideDesc
		End Get
		Set
			If (String.Equals(Me._fldInvoiceExpenseOverrideDesc, value) = false) Then
				Me.OnfldInvoiceExpenseOverrideDescChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceExpenseOverrideDesc = value
				Me.SendPropertyChanged("fldInvoiceExpenseOverrideDesc")
				Me.OnfldInvoiceExpenseOverrideDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, one of three separate flags together with fldDateSortedHideStaff and
	''' fldDateSortedHideRate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDateSortedHideHours", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDateSortedHideHours() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDateSortedHideHours
		End Get
		Set
			If (Me._fldDateSortedHideHours.Equals(value) = false) Then
				Me.OnfldDateSortedHideHoursChanging(value)
				Me.SendPropertyChanging
				Me._fldDateSortedHideHours = value
				Me.SendPropertyChanged("fldDateSortedHideHours")
				Me.OnfldDateSortedHideHoursChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit; Nothing and False are distinct states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDateSortedHideStaff", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDateSortedHideStaff() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDateSortedHideStaff
		End Get
		Set
			If (Me._fldDateSortedHideStaff.Equals(value) = false) Then
				Me.OnfldDateSortedHideStaffChanging(value)
				Me.SendPropertyChanging
				Me._fldDateSortedHideStaff = value
				Me.SendPropertyChanged("fldDateSortedHideStaff")
				Me.OnfldDateSortedHideStaffChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt matches Short. A caller converting from Integer should check the range first,
	''' because CShort(40000) throws OverflowException before the setter is reached.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldExpenseOverride", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldExpenseOverride() As System.Nullable(Of Short)
		Get
			Return Me._fldExpenseOverride
		End Get
		Set
			' Nullable(Of Short).Equals compares values, so 7S over 7S raises nothing.
			If (Me._fldExpenseOverride.Equals(value) = false) Then
				Me.OnfldExpenseOverrideChanging(value)
				Me.SendPropertyChanging
				Me._fldExpenseOverride = value
				Me.SendPropertyChanged("fldExpenseOverride")
				Me.OnfldExpenseOverrideChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Only the number is held, with no association or lookup declared here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceGLID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceGLID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceGLID
		End Get
		Set
			If (Me._fldInvoiceGLID.Equals(value) = false) Then
				Me.OnfldInvoiceGLIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceGLID = value
				Me.SendPropertyChanged("fldInvoiceGLID")
				Me.OnfldInvoiceGLIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set apart from fldInvoicePrintOnLetterhead; neither property changes the
	''' other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseLetterheadGraphic", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceUseLetterheadGraphic() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceUseLetterheadGraphic
		End Get
		Set
			If (Me._fldInvoiceUseLetterheadGraphic.Equals(value) = false) Then
				Me.OnfldInvoiceUseLetterheadGraphicChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceUseLetterheadGraphic = value
				Me.SendPropertyChanged("fldInvoiceUseLetterheadGraphic")
				Me.OnfldInvoiceUseLetterheadGraphicChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' At 20 characters, this is the narrowest text column on the class. The lowercase i is matched
	''' by Storage and by the change-notification string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceZeroAmountDesc", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldinvoiceZeroAmountDesc() As String
		Get
			Return Me._fldinvoiceZeroAmountDesc
		End Get
		Set
			If (String.Equals(Me._fldinvoiceZeroAmountDesc, value) = false) Then
				Me.OnfldinvoiceZeroAmountDescChanging(value)
				Me.SendPropertyChanging
				Me._fldinvoiceZeroAmountDesc = value
				Me.SendPropertyChanged("fldinvoiceZeroAmountDesc")
				Me.OnfldinvoiceZeroAmountDescChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Separate from fldinvoiceBalance, with separate hooks. Setting one never updates the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBalanceTotal", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceBalanceTotal() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceBalanceTotal
		End Get
		Set
			If (Me._fldInvoiceBalanceTotal.Equals(value) = false) Then
				Me.OnfldInvoiceBalanceTotalChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceBalanceTotal = value
				Me.SendPropertyChanged("fldInvoiceBalanceTotal")
				Me.OnfldInvoiceBalanceTotalChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. The three print flags that start here are independent columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintHours", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultPrintHours() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDefaultPrintHours
		End Get
		Set
			If (Me._fldInvoiceDefaultPrintHours.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultPrintHoursChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultPrintHours = value
				Me.SendPropertyChanged("fldInvoiceDefaultPrintHours")
				Me.OnfldInvoiceDefaultPrintHoursChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldDateSortedHideRate and fldLetterShowRates.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintRates", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultPrintRates() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDefaultPrintRates
		End Get
		Set
			If (Me._fldInvoiceDefaultPrintRates.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultPrintRatesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultPrintRates = value
				Me.SendPropertyChanged("fldInvoiceDefaultPrintRates")
				Me.OnfldInvoiceDefaultPrintRatesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with three states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintColumns", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultPrintColumns() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDefaultPrintColumns
		End Get
		Set
			If (Me._fldInvoiceDefaultPrintColumns.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultPrintColumnsChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultPrintColumns = value
				Me.SendPropertyChanged("fldInvoiceDefaultPrintColumns")
				Me.OnfldInvoiceDefaultPrintColumnsChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, separate from the hours and staff flags above.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDateSortedHideRate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDateSortedHideRate() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDateSortedHideRate
		End Get
		Set
			If (Me._fldDateSortedHideRate.Equals(value) = false) Then
				Me.OnfldDateSortedHideRateChanging(value)
				Me.SendPropertyChanging
				Me._fldDateSortedHideRate = value
				Me.SendPropertyChanged("fldDateSortedHideRate")
				Me.OnfldDateSortedHideRateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of the other rate flags.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLetterShowRates", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLetterShowRates() As System.Nullable(Of Boolean)
		Get
			Return Me._fldLetterShowRates
		End Get
		Set
			If (Me._fldLetterShowRates.Equals(value) = false) Then
				Me.OnfldLetterShowRatesChanging(value)
				Me.SendPropertyChanging
				Me._fldLetterShowRates = value
				Me.SendPropertyChanged("fldLetterShowRates")
				Me.OnfldLetterShowRatesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set apart from fldInvoiceIncludeLine and fldInvoiceDblUnderline.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUnderlineTotal", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceUnderlineTotal() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceUnderlineTotal
		End Get
		Set
			If (Me._fldInvoiceUnderlineTotal.Equals(value) = false) Then
				Me.OnfldInvoiceUnderlineTotalChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceUnderlineTotal = value
				Me.SendPropertyChanged("fldInvoiceUnderlineTotal")
				Me.OnfldInvoiceUnderlineTotalChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Sixty characters, wider than the 50 allowed for fldInvoiceTotalLineDescription. Text that
	''' fits one column may not fit the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTotalLineDescriptionExp", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceTotalLineDescriptionExp() As String
		Get
			Return Me._fldInvoiceTotalLineDescriptionExp
		End Get
		Set
			If (String.Equals(Me._fldInvoiceTotalLineDescriptionExp, value) = false) Then
				Me.OnfldInvoiceTotalLineDescriptionExpChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceTotalLineDescriptionExp = value
				Me.SendPropertyChanged("fldInvoiceTotalLineDescriptionExp")
				Me.OnfldInvoiceTotalLineDescriptionExpChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldInvoicePrintWorkCodes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultLongWorkCodes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultLongWorkCodes() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDefaultLongWorkCodes
		End Get
		Set
			If (Me._fldInvoiceDefaultLongWorkCodes.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultLongWorkCodesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultLongWorkCodes = value
				Me.SendPropertyChanged("fldInvoiceDefaultLongWorkCodes")
				Me.OnfldInvoiceDefaultLongWorkCodesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' A separate column from fldInvoiceTypeID. Nothing here copies a value between the two.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTypeNewID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceTypeNewID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceTypeNewID
		End Get
		Set
			If (Me._fldInvoiceTypeNewID.Equals(value) = false) Then
				Me.OnfldInvoiceTypeNewIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceTypeNewID = value
				Me.SendPropertyChanged("fldInvoiceTypeNewID")
				Me.OnfldInvoiceTypeNewIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int with no range check. Any Integer, including negatives, passes the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceLevelofDetail", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceLevelofDetail() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceLevelofDetail
		End Get
		Set
			If (Me._fldInvoiceLevelofDetail.Equals(value) = false) Then
				Me.OnfldInvoiceLevelofDetailChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceLevelofDetail = value
				Me.SendPropertyChanged("fldInvoiceLevelofDetail")
				Me.OnfldInvoiceLevelofDetailChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, set independently of fldLateChargeEnable and of the type, rate and fee
	''' columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHasLateCharge", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHasLateCharge() As System.Nullable(Of Boolean)
		Get
			Return Me._fldHasLateCharge
		End Get
		Set
			If (Me._fldHasLateCharge.Equals(value) = false) Then
				Me.OnfldHasLateChargeChanging(value)
				Me.SendPropertyChanging
				Me._fldHasLateCharge = value
				Me.SendPropertyChanged("fldHasLateCharge")
				Me.OnfldHasLateChargeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Nothing in this class ties its value to whether the rate or the flat fee is
	''' filled in.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeType", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLateChargeType() As System.Nullable(Of Integer)
		Get
			Return Me._fldLateChargeType
		End Get
		Set
			If (Me._fldLateChargeType.Equals(value) = false) Then
				Me.OnfldLateChargeTypeChanging(value)
				Me.SendPropertyChanging
				Me._fldLateChargeType = value
				Me.SendPropertyChanged("fldLateChargeType")
				Me.OnfldLateChargeTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float maps to Double, so values are binary fractions.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeInterestRate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLateChargeInterestRate() As System.Nullable(Of Double)
		Get
			Return Me._fldLateChargeInterestRate
		End Get
		Set
			' Nullable(Of Double).Equals compares exact bits, and it treats NaN as equal to NaN. A
			' second NaN is ignored, while 0.1 + 0.2 set over 0.3 counts as a change because the
			' sum is 0.30000000000000004.
			If (Me._fldLateChargeInterestRate.Equals(value) = false) Then
				Me.OnfldLateChargeInterestRateChanging(value)
				Me.SendPropertyChanging
				Me._fldLateChargeInterestRate = value
				Me.SendPropertyChanged("fldLateChargeInterestRate")
				Me.OnfldLateChargeInterestRateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money, rounded to four decimal places by SQL, held apart from the interest rate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeFlatFee", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLateChargeFlatFee() As System.Nullable(Of Decimal)
		Get
			Return Me._fldLateChargeFlatFee
		End Get
		Set
			If (Me._fldLateChargeFlatFee.Equals(value) = false) Then
				Me.OnfldLateChargeFlatFeeChanging(value)
				Me.SendPropertyChanging
				Me._fldLateChargeFlatFee = value
				Me.SendPropertyChanged("fldLateChargeFlatFee")
				Me.OnfldLateChargeFlatFeeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldHasLateCharge.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeEnable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLateChargeEnable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldLateChargeEnable
		End Get
		Set
			If (Me._fldLateChargeEnable.Equals(value) = false) Then
				Me.OnfldLateChargeEnableChanging(value)
				Me.SendPropertyChanging
				Me._fldLateChargeEnable = value
				Me.SendPropertyChanged("fldLateChargeEnable")
				Me.OnfldLateChargeEnableChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), with no length check in the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLateChargeDescription() As String
		Get
			Return Me._fldLateChargeDescription
		End Get
		Set
			If (String.Equals(Me._fldLateChargeDescription, value) = false) Then
				Me.OnfldLateChargeDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._fldLateChargeDescription = value
				Me.SendPropertyChanged("fldLateChargeDescription")
				Me.OnfldLateChargeDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldInvoiceDefaultEmailFormat.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultToBeEmailed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultToBeEmailed() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceDefaultToBeEmailed
		End Get
		Set
			If (Me._fldInvoiceDefaultToBeEmailed.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultToBeEmailedChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultToBeEmailed = value
				Me.SendPropertyChanged("fldInvoiceDefaultToBeEmailed")
				Me.OnfldInvoiceDefaultToBeEmailedChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int with no range or set of allowed values enforced here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultEmailFormat", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceDefaultEmailFormat() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceDefaultEmailFormat
		End Get
		Set
			If (Me._fldInvoiceDefaultEmailFormat.Equals(value) = false) Then
				Me.OnfldInvoiceDefaultEmailFormatChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceDefaultEmailFormat = value
				Me.SendPropertyChanged("fldInvoiceDefaultEmailFormat")
				Me.OnfldInvoiceDefaultEmailFormatChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with the usual three states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintTimeCardNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintTimeCardNotes() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintTimeCardNotes
		End Get
		Set
			If (Me._fldInvoicePrintTimeCardNotes.Equals(value) = false) Then
				Me.OnfldInvoicePrintTimeCardNotesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintTimeCardNotes = value
				Me.SendPropertyChanged("fldInvoicePrintTimeCardNotes")
				Me.OnfldInvoicePrintTimeCardNotesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of the other expense flags.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceInlineExpenses", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceInlineExpenses() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceInlineExpenses
		End Get
		Set
			If (Me._fldInvoiceInlineExpenses.Equals(value) = false) Then
				Me.OnfldInvoiceInlineExpensesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceInlineExpenses = value
				Me.SendPropertyChanged("fldInvoiceInlineExpenses")
				Me.OnfldInvoiceInlineExpensesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldInvoiceDefaultLongWorkCodes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintWorkCodes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintWorkCodes() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintWorkCodes
		End Get
		Set
			If (Me._fldInvoicePrintWorkCodes.Equals(value) = false) Then
				Me.OnfldInvoicePrintWorkCodesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintWorkCodes = value
				Me.SendPropertyChanged("fldInvoicePrintWorkCodes")
				Me.OnfldInvoicePrintWorkCodesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. Negative numbers and 0 pass the setter, since no range check is made.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceNetDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceNetDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceNetDays
		End Get
		Set
			If (Me._fldInvoiceNetDays.Equals(value) = false) Then
				Me.OnfldInvoiceNetDaysChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceNetDays = value
				Me.SendPropertyChanged("fldInvoiceNetDays")
				Me.OnfldInvoiceNetDaysChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit. It is set only by callers and is not tied to whether fldQBID holds a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddedToQB", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAddedToQB() As System.Nullable(Of Boolean)
		Get
			Return Me._fldAddedToQB
		End Get
		Set
			If (Me._fldAddedToQB.Equals(value) = false) Then
				Me.OnfldAddedToQBChanging(value)
				Me.SendPropertyChanging
				Me._fldAddedToQB = value
				Me.SendPropertyChanged("fldAddedToQB")
				Me.OnfldAddedToQBChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(255), compared ordinally, so IDs that differ only in letter case are treated as
	''' different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBID() As String
		Get
			Return Me._fldQBID
		End Get
		Set
			If (String.Equals(Me._fldQBID, value) = false) Then
				Me.OnfldQBIDChanging(value)
				Me.SendPropertyChanging
				Me._fldQBID = value
				Me.SendPropertyChanged("fldQBID")
				Me.OnfldQBIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with three states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBHide", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBHide() As System.Nullable(Of Boolean)
		Get
			Return Me._fldQBHide
		End Get
		Set
			If (Me._fldQBHide.Equals(value) = false) Then
				Me.OnfldQBHideChanging(value)
				Me.SendPropertyChanging
				Me._fldQBHide = value
				Me.SendPropertyChanged("fldQBHide")
				Me.OnfldQBHideChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of the other print flags.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAmounts", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintAmounts() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintAmounts
		End Get
		Set
			If (Me._fldInvoicePrintAmounts.Equals(value) = false) Then
				Me.OnfldInvoicePrintAmountsChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintAmounts = value
				Me.SendPropertyChanged("fldInvoicePrintAmounts")
				Me.OnfldInvoicePrintAmountsChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Only the number is held. Unlike the child sets below, which join on fldInvoiceID, no
	''' association is declared from this column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceProjectID
		End Get
		Set
			If (Me._fldInvoiceProjectID.Equals(value) = false) Then
				Me.OnfldInvoiceProjectIDChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceProjectID = value
				Me.SendPropertyChanged("fldInvoiceProjectID")
				Me.OnfldInvoiceProjectIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX). The class fills it with nothing on its own; its content comes only from
	''' callers.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBErrorDescription() As String
		Get
			Return Me._fldQBErrorDescription
		End Get
		Set
			If (String.Equals(Me._fldQBErrorDescription, value) = false) Then
				Me.OnfldQBErrorDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._fldQBErrorDescription = value
				Me.SendPropertyChanged("fldQBErrorDescription")
				Me.OnfldQBErrorDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored only when a caller sets it. Nothing here fills it with the current time, and a new
	''' invoice leaves it Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceNowDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceNowDate() As System.Nullable(Of DateTime)
		Get
			Return Me._fldInvoiceNowDate
		End Get
		Set
			If (Me._fldInvoiceNowDate.Equals(value) = false) Then
				Me.OnfldInvoiceNowDateChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceNowDate = value
				Me.SendPropertyChanged("fldInvoiceNowDate")
				Me.OnfldInvoiceNowDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit with three states.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceHideZeroTimeCards", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceHideZeroTimeCards() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceHideZeroTimeCards
		End Get
		Set
			If (Me._fldInvoiceHideZeroTimeCards.Equals(value) = false) Then
				Me.OnfldInvoiceHideZeroTimeCardsChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceHideZeroTimeCards = value
				Me.SendPropertyChanged("fldInvoiceHideZeroTimeCards")
				Me.OnfldInvoiceHideZeroTimeCardsChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain NVarChar(MAX) text. This class writes nothing to it by itself when other columns
	''' change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAudit() As String
		Get
			Return Me._fldAudit
		End Get
		Set
			If (String.Equals(Me._fldAudit, value) = false) Then
				Me.OnfldAuditChanging(value)
				Me.SendPropertyChanging
				Me._fldAudit = value
				Me.SendPropertyChanged("fldAudit")
				Me.OnfldAuditChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money column, independent of the payment rows in tblPaymentInvoices. No sum over them is
	''' computed here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldApplyAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldApplyAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldApplyAmount
		End Get
		Set
			If (Me._fldApplyAmount.Equals(value) = false) Then
				Me.OnfldApplyAmountChanging(value)
				Me.SendPropertyChanging
				Me._fldApplyAmount = value
				Me.SendPropertyChanged("fldApplyAmount")
				Me.OnfldApplyAmountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, separate from fldInvoiceIncludeExpense.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeExpenseNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoiceIncludeExpenseNotes() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoiceIncludeExpenseNotes
		End Get
		Set
			If (Me._fldInvoiceIncludeExpenseNotes.Equals(value) = false) Then
				Me.OnfldInvoiceIncludeExpenseNotesChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoiceIncludeExpenseNotes = value
				Me.SendPropertyChanged("fldInvoiceIncludeExpenseNotes")
				Me.OnfldInvoiceIncludeExpenseNotesChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Version column. IsDbGenerated keeps it out of INSERT and UPDATE statements, AutoSync.Always
	''' reloads it after each insert and update, and IsVersion makes LINQ to SQL compare it in the
	''' WHERE clause of updates and deletes. If another writer changed the row in the meantime, no
	''' row matches and SubmitChanges raises a ChangeConflictException.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			' Object.Equals handles Nothing on either side, and Binary compares its bytes.
			' Reloading an identical stamp therefore raises no events.
			If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.OnSSMA_TimeStampChanging(value)
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
				Me.OnSSMA_TimeStampChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Bit, independent of fldInvoiceIncludeExpense.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintExpense", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldInvoicePrintExpense() As System.Nullable(Of Boolean)
		Get
			Return Me._fldInvoicePrintExpense
		End Get
		Set
			If (Me._fldInvoicePrintExpense.Equals(value) = false) Then
				Me.OnfldInvoicePrintExpenseChanging(value)
				Me.SendPropertyChanging
				Me._fldInvoicePrintExpense = value
				Me.SendPropertyChanged("fldInvoicePrintExpense")
				Me.OnfldInvoicePrintExpenseChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(255) with ordinal, case-sensitive change detection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBInvoiceClassListID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBInvoiceClassListID() As String
		Get
			Return Me._fldQBInvoiceClassListID
		End Get
		Set
			If (String.Equals(Me._fldQBInvoiceClassListID, value) = false) Then
				Me.OnfldQBInvoiceClassListIDChanging(value)
				Me.SendPropertyChanging
				Me._fldQBInvoiceClassListID = value
				Me.SendPropertyChanged("fldQBInvoiceClassListID")
				Me.OnfldQBInvoiceClassListIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many. The department description key is fldInvoiceID plus fldDepartmentID, so an
	''' invoice holds one row per department.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceDepartmentDescription", Storage:="_tblInvoiceDepartmentDescriptions", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID")>  _
	Public Property tblInvoiceDepartmentDescriptions() As System.Data.Linq.EntitySet(Of tblInvoiceDepartmentDescription)
		Get
			' Returns the live set. On an invoice loaded through a DataContext, its rows are
			' fetched the first time it is enumerated, unless loading was set up otherwise.
			Return Me._tblInvoiceDepartmentDescriptions
		End Get
		Set
			' Assign clears the set, firing detach for each current child, then adds each item of
			' value, firing attach. A child present in both ends up attached again.
			Me._tblInvoiceDepartmentDescriptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' One-to-many. The group description key is fldInvoiceID plus fldGroupID, so an invoice holds
	''' one row per group.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceGroupDescription", Storage:="_tblInvoiceGroupDescriptions", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID")>  _
	Public Property tblInvoiceGroupDescriptions() As System.Data.Linq.EntitySet(Of tblInvoiceGroupDescription)
		Get
			' Calling Add on the returned set sets the child's tblInvoice through attach at once,
			' before any SubmitChanges.
			Return Me._tblInvoiceGroupDescriptions
		End Get
		Set
			' Replaces the contents, not the set object, so the callbacks wired in New keep
			' working.
			Me._tblInvoiceGroupDescriptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Both sides of this join use a column named fldInvoiceID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceProjectDescription", Storage:="_tblInvoiceProjectDescriptions", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID")>  _
	Public Property tblInvoiceProjectDescriptions() As System.Data.Linq.EntitySet(Of tblInvoiceProjectDescription)
		Get
			' Returns the same set instance for the invoice's whole life, so a caller may keep a
			' reference to it.
			Return Me._tblInvoiceProjectDescriptions
		End Get
		Set
			' Items in value become children of this invoice through attach, and old ones lose
			' their back reference through detach.
			Me._tblInvoiceProjectDescriptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' One-to-many. The staff description key is fldInvoiceID plus fldStaffID, so an invoice holds
	''' one row per staff member.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceStaffDescription", Storage:="_tblInvoiceStaffDescriptions", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID")>  _
	Public Property tblInvoiceStaffDescriptions() As System.Data.Linq.EntitySet(Of tblInvoiceStaffDescription)
		Get
			' Children are added and removed through this set, with the back reference updated by
			' the staff callbacks.
			Return Me._tblInvoiceStaffDescriptions
		End Get
		Set
			' Same Assign path as the other sets: detach runs for each current child, then attach
			' for each new one.
			Me._tblInvoiceStaffDescriptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The child side keys on fldIWCDInvoiceID. A loaded row appears here only when that column
	''' equals this invoice's fldInvoiceID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceWorkCodeDescription", Storage:="_tblInvoiceWorkCodeDescriptions", ThisKey:="fldInvoiceID", OtherKey:="fldIWCDInvoiceID")>  _
	Public Property tblInvoiceWorkCodeDescriptions() As System.Data.Linq.EntitySet(Of tblInvoiceWorkCodeDescription)
		Get
			' Loaded on first enumeration when the invoice comes from a DataContext with deferred
			' loading.
			Return Me._tblInvoiceWorkCodeDescriptions
		End Get
		Set
			' Assign routes through the work code attach and detach callbacks.
			Me._tblInvoiceWorkCodeDescriptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The child side keys on fldPIInvoiceID, which is matched against fldInvoiceID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblPaymentInvoice", Storage:="_tblPaymentInvoices", ThisKey:="fldInvoiceID", OtherKey:="fldPIInvoiceID")>  _
	Public Property tblPaymentInvoices() As System.Data.Linq.EntitySet(Of tblPaymentInvoice)
		Get
			' Enumerating this set does not change the invoice or raise any event.
			Return Me._tblPaymentInvoices
		End Get
		Set
			' Removing a payment row by Assign only clears its tblInvoice through detach. This
			' class issues no delete for it.
			Me._tblPaymentInvoices.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The child side keys on fldTimeCardInvoiceID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblTimeCard", Storage:="_tblTimeCards", ThisKey:="fldInvoiceID", OtherKey:="fldTimeCardInvoiceID")>  _
	Public Property tblTimeCards() As System.Data.Linq.EntitySet(Of tblTimeCard)
		Get
			' On an invoice with many time cards, the first enumeration loads them all at once.
			Return Me._tblTimeCards
		End Get
		Set
			' Each time card passed in gets its tblInvoice pointed here by attach; those dropped
			' get it cleared by detach.
			Me._tblTimeCards.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Raised with the shared empty args before any column or child set changes. A DataContext
	''' listens here to take its snapshot.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised only after a column value changes, carrying that property's name. Adding or removing
	''' children does not raise it.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every column setter and every attach and detach callback goes through this method. An
	''' override that skipped the raise would hide edits from the change tracker.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event;
		' the raise happens only when at least one handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, tblInvoice.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Overridable like SendPropertyChanging. Each call builds new args, because the name differs
	''' per property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' Checking for handlers first means no PropertyChangedEventArgs is allocated when nothing
		' listens.
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' EntitySet calls this on Add and on the add half of Assign.
	''' </summary>
	Private Sub attach_tblInvoiceProjectDescriptions(ByVal entity As tblInvoiceProjectDescription)
		' Raises PropertyChanging on the invoice before the child's reference moves, so a tracker
		' records the invoice too. No PropertyChanged follows.
		Me.SendPropertyChanging
		' Points the child back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' EntitySet calls this on Remove and when Assign clears the set.
	''' </summary>
	Private Sub detach_tblInvoiceProjectDescriptions(ByVal entity As tblInvoiceProjectDescription)
		Me.SendPropertyChanging
		' Clears the back reference. The child stays in memory and is not deleted by this method.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Department attach, called by the set built first in New.
	''' </summary>
	Private Sub attach_tblInvoiceDepartmentDescriptions(ByVal entity As tblInvoiceDepartmentDescription)
		Me.SendPropertyChanging
		' Keeps the child's tblInvoice in step with its membership in
		' _tblInvoiceDepartmentDescriptions.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Department detach, the counterpart of the method above.
	''' </summary>
	Private Sub detach_tblInvoiceDepartmentDescriptions(ByVal entity As tblInvoiceDepartmentDescription)
		Me.SendPropertyChanging
		' The child no longer refers to any invoice after this line.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Group attach, with the same PropertyChanging raise before the child's reference changes.
	''' </summary>
	Private Sub attach_tblInvoiceGroupDescriptions(ByVal entity As tblInvoiceGroupDescription)
		Me.SendPropertyChanging
		' Points the group description back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Group detach, called on Remove and during Assign.
	''' </summary>
	Private Sub detach_tblInvoiceGroupDescriptions(ByVal entity As tblInvoiceGroupDescription)
		Me.SendPropertyChanging
		' Clears the group description's back reference.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Staff attach, wired as the add callback of _tblInvoiceStaffDescriptions.
	''' </summary>
	Private Sub attach_tblInvoiceStaffDescriptions(ByVal entity As tblInvoiceStaffDescription)
		Me.SendPropertyChanging
		' Points the staff description back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Staff detach, wired as the remove callback.
	''' </summary>
	Private Sub detach_tblInvoiceStaffDescriptions(ByVal entity As tblInvoiceStaffDescription)
		Me.SendPropertyChanging
		' Clears the staff description's back reference.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Work code attach. The child's own key column for this link is fldIWCDInvoiceID.
	''' </summary>
	Private Sub attach_tblInvoiceWorkCodeDescriptions(ByVal entity As tblInvoiceWorkCodeDescription)
		Me.SendPropertyChanging
		' Points the work code description back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Work code detach, the counterpart of the method above.
	''' </summary>
	Private Sub detach_tblInvoiceWorkCodeDescriptions(ByVal entity As tblInvoiceWorkCodeDescription)
		Me.SendPropertyChanging
		' Clears the work code description's back reference.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Payment attach, called when a tblPaymentInvoice enters tblPaymentInvoices.
	''' </summary>
	Private Sub attach_tblPaymentInvoices(ByVal entity As tblPaymentInvoice)
		Me.SendPropertyChanging
		' Points the payment row back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Payment detach. The payment row itself is left in memory.
	''' </summary>
	Private Sub detach_tblPaymentInvoices(ByVal entity As tblPaymentInvoice)
		Me.SendPropertyChanging
		' Clears the payment row's back reference.
		entity.tblInvoice = Nothing
	End Sub
	
	''' <summary>
	''' Time card attach, called when a tblTimeCard enters tblTimeCards.
	''' </summary>
	Private Sub attach_tblTimeCards(ByVal entity As tblTimeCard)
		Me.SendPropertyChanging
		' Points the time card back at this invoice.
		entity.tblInvoice = Me
	End Sub
	
	''' <summary>
	''' Time card detach, called on Remove and when Assign clears the set.
	''' </summary>
	Private Sub detach_tblTimeCards(ByVal entity As tblTimeCard)
		Me.SendPropertyChanging
		' Clears the time card's back reference. Nothing here deletes the card.
		entity.tblInvoice = Nothing
	End Sub
End Class
