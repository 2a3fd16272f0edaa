Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps one row of dbo.tblContacts. Because the class implements INotifyPropertyChanging, a
''' DataContext copies a row's original values only on its first change, not for every loaded
''' row. Every column names a Storage field, so LINQ to SQL fills queried rows and writes back
''' generated values through the fields directly. No change events fire during a query or an
''' AutoSync.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblContacts")> _
Public Class tblContact    'representing a table
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared PropertyChangingEventArgs with an empty name serves every setter of every
	''' instance, so raising the event allocates nothing. The empty name reports the object as a
	''' whole, not one property. LINQ to SQL takes its copy of the original values on this event
	''' and does not need the name. A listener that needs the property name must use
	''' PropertyChanged.
	''' </summary>
	Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' Holds 0 on a contact built with New, and stays 0 until SubmitChanges inserts the row and
	''' AutoSync copies the identity into this field. Code that reads the key before then gets 0,
	''' not the ID the row will have. A child key copied from here at that point is also 0.
	''' </summary>
	Private _fldContactID As Integer

	''' <summary>
	''' Nullable storage fields such as this one start as Nothing. A new contact that never sets the
	''' property therefore inserts NULL in the column rather than 0, and a test with HasValue tells
	''' the two cases apart.
	''' </summary>
	Private _fldContactTypeID As System.Nullable(Of Integer)

	''' <summary>
	''' String storage fields start as Nothing, not "". A text column nobody touches is inserted as
	''' NULL. Only an explicit empty string is saved as ''.
	''' </summary>
	Private _fldCompanyName As String

	''' <summary>
	''' Code inside this class that writes a storage field directly, instead of going through its
	''' property, raises no PropertyChanging. On a tracked contact that has not changed yet, the
	''' tracker then holds no copy of the old values, and SubmitChanges does not send that edit.
	''' </summary>
	Private _fldFirstName As String

	Private _fldLastName As String

	Private _fldTitle As String

	Private _fldWorkPhone As String

	Private _fldFaxPhone As String

	Private _fldWorkExtension As String

	Private _fldHomePhone As String

	Private _fldMobilePhone As String

	Private _fldExtraPhone1 As String

	Private _fldExtraPhone1Desc As String

	Private _fldExtraPhone2 As String

	''' <summary>
	''' The lower-case e in this field name also appears in the Storage string of its
	''' ColumnAttribute. A rename has to change both, or LINQ to SQL cannot find the field.
	''' </summary>
	Private _fldextraPhone2Desc As String

	Private _fldPager As String

	Private _fldCustServPhone As String

	Private _fldSalesPhone As String

	Private _fldTechSupportPhone As String

	''' <summary>
	''' Text storage, so separators typed with the number are kept exactly as given. The setter
	''' compares the whole string.
	''' </summary>
	Private _fldSocialSecurityNum As String

	Private _fldFEIN As String

	Private _fldCustomerNumber As String

	Private _fldAccountNumber As String

	Private _fldAddressLine1 As String

	Private _fldAddressLine2 As String

	Private _fldCity As String

	''' <summary>
	''' Declared as Nullable(Of Integer) to match the Int column, while _fldStateID is a String.
	''' Code that copies between the two must convert, because neither is derived from the other in
	''' this class.
	''' </summary>
	Private _fldState As System.Nullable(Of Integer)

	Private _fldZipCode As String

	Private _fldEmailAddress As String

	Private _fldWebAddress As String

	Private _fldNotes As String

	''' <summary>
	''' Nullable Integer with no association; it holds a bare number and never a loaded object.
	''' </summary>
	Private _fldAssignedEmpID As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Date storage; Nothing here is saved as NULL. A Date that was never set in other
	''' code would be Date.MinValue, which is not the same as Nothing.
	''' </summary>
	Private _fldFYEnding As System.Nullable(Of Date)

	Private _fldEntityTypeID As System.Nullable(Of Integer)

	Private _fldProfessionID As System.Nullable(Of Integer)

	Private _fldIndustryID As System.Nullable(Of Integer)

	Private _fldProductLine1ID As System.Nullable(Of Integer)

	Private _fldProductLine2ID As System.Nullable(Of Integer)

	Private _fldProductLine3ID As System.Nullable(Of Integer)

	Private _fldPaymentTermID As System.Nullable(Of Integer)

	Private _fldEmployeeID As System.Nullable(Of Integer)

	''' <summary>
	''' Decimal storage for a Money column. The .NET type can hold more decimal places than the
	''' column keeps, so the in-memory value after an edit can carry digits that a later reload
	''' drops.
	''' </summary>
	Private _fldTaxPrepFee As System.Nullable(Of Decimal)

	Private _fldDOI As System.Nullable(Of Date)

	''' <summary>
	''' Nullable Date; it starts as Nothing and is not computed from or compared with _fldAge.
	''' </summary>
	Private _fldDOB As System.Nullable(Of Date)

	Private _fldReferredBy As System.Nullable(Of Integer)

	Private _fldOwnerID As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable(Of Boolean) storage, so this field and the other Bit fields declared this way have
	''' three states: Nothing, True and False.
	''' </summary>
	Private _fldReviewEstimates As System.Nullable(Of Boolean)

	Private _fldStateID As String

	Private _fldSpeedDial As String

	Private _fldPrintInvoiceNumber As System.Nullable(Of Boolean)

	''' <summary>
	''' Short storage for a SmallInt column, the same width as _fldGender and _fldAge. CShort(40000)
	''' throws OverflowException, because 40000 is above 32767, so wider values must be checked
	''' before they are converted for this field.
	''' </summary>
	Private _fldInvoiceDefaultType As System.Nullable(Of Short)

	Private _fldInvoiceDefaultHeaderParagraph As String

	Private _fldInvoiceDefaultDescParagraph As String

	Private _fldInvoiceDefaultClosingParagraph As String

	Private _fldInvoiceDefaultUseHeader As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultUseClosing As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultUseLetterHead As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultTotalLineDesc As String

	Private _fldInvoiceDefaultToBePrinted As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultShowSubtotal As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultPrintAging As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultPrintPrevBalancePayment As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultIncludeExpense As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultDiscountDesc As String

	Private _fldInvoiceDefaultPrevBalanceDesc As String

	Private _fldInvoiceDefaultPaymentDesc As String

	''' <summary>
	''' The lower-case i in this field name must match the Storage string in its ColumnAttribute, or
	''' mapping fails when the DataContext builds its metadata.
	''' </summary>
	Private _fldinvoiceDefaultBalanceDueDesc As String

	Private _fldInvoiceTypeSource As System.Nullable(Of Integer)

	Private _fldInvoiceUseLetterheadSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintInvoiceNumberSource As System.Nullable(Of Integer)

	Private _fldInvoiceToBePrintedSource As System.Nullable(Of Integer)

	Private _fldInvoiceTotalLineDescSource As System.Nullable(Of Integer)

	Private _fldInvoiceUseHeaderSource As System.Nullable(Of Integer)

	Private _fldInvoiceHeaderSource As System.Nullable(Of Integer)

	Private _fldInvoiceDescSource As System.Nullable(Of Integer)

	Private _fldInvoiceUseClosingSource As System.Nullable(Of Integer)

	Private _fldInvoiceClosingSource As System.Nullable(Of Integer)

	Private _fldInvoiceShowSubtotalSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintAgingSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintPrevBalancePaymentSource As System.Nullable(Of Integer)

	Private _fldInvoiceIncludeExpenseSource As System.Nullable(Of Integer)

	''' <summary>
	''' Another field with a lower-case i that must agree with its Storage string exactly.
	''' </summary>
	Private _fldinvoiceDiscountDescSource As System.Nullable(Of Integer)

	Private _fldInvoicePrevBalanceDescSource As System.Nullable(Of Integer)

	Private _fldInvoicePaymentDescSource As System.Nullable(Of Integer)

	Private _fldInvoiceBalanceDueDescSource As System.Nullable(Of Integer)

	''' <summary>
	''' First of a run of nullable Bit flags. Each is stored on its own, with no shared state
	''' between them.
	''' </summary>
	Private _fldOrganizerLabel As System.Nullable(Of Boolean)

	Private _fldPayrollLabel As System.Nullable(Of Boolean)

	Private _fldSalesTaxReturnLabel As System.Nullable(Of Boolean)

	Private _fldEstimateLabel As System.Nullable(Of Boolean)

	Private _fldPurchasingInfo As System.Nullable(Of Boolean)

	Private _fldSendDemo As System.Nullable(Of Boolean)

	Private _fldBringDemo As System.Nullable(Of Boolean)

	Private _fldNetworkServices As System.Nullable(Of Boolean)

	Private _fldComputerServices As System.Nullable(Of Boolean)

	Private _fldPrinterServices As System.Nullable(Of Boolean)

	Private _fldClientSince As System.Nullable(Of Date)

	Private _fldCountry As String

	Private _fldIntPhone As String

	''' <summary>
	''' A plain Boolean, not Nullable, because the column is Bit NOT NULL. It starts as False and
	''' cannot represent a missing value.
	''' </summary>
	Private _fldCurrent As Boolean

	Private _fldStateBoardNumber As String

	Private _fldEDDNumber As String

	Private _fldSalutation As String

	Private _fldFormalName As String

	Private _fldAccountingLabel As System.Nullable(Of Boolean)

	Private _fldTaxLabel As System.Nullable(Of Boolean)

	Private _fldPersonalLabel As System.Nullable(Of Boolean)

	Private _fldMarketingLabel As System.Nullable(Of Boolean)

	Private _fldUD1Label As System.Nullable(Of Boolean)

	Private _fldUD2Label As System.Nullable(Of Boolean)

	Private _fldUD3Label As System.Nullable(Of Boolean)

	Private _fldUD4Label As System.Nullable(Of Boolean)

	Private _fldContactSuppressPennies As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultUseLetterheadGraphic As System.Nullable(Of Boolean)

	Private _fldInvoiceUseLetterheadGraphicSource As System.Nullable(Of Integer)

	Private _fldInvoiceUseLetterheadGraphic As System.Nullable(Of Boolean)

	''' <summary>
	''' String storage for an NVarChar(20) column, shorter than the 50 allowed for the neighbouring
	''' description columns.
	''' </summary>
	Private _fldinvoiceDefaultZeroAmountDesc As String

	Private _fldInvoiceZeroAmountDescSource As System.Nullable(Of Integer)

	Private _fldRelationshipTypeID As System.Nullable(Of Integer)

	''' <summary>
	''' Integer storage beside the Short _fldInvoiceDefaultType. The two fields are separate and are
	''' written by separate setters.
	''' </summary>
	Private _fldInvoiceDefaultTypeNew As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultLevelofDetail As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultPrintHours As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultPrintRates As System.Nullable(Of Boolean)

	Private _fldInvoicePrintHoursSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintRatesSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintColumnsSource As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultPrintColumns As System.Nullable(Of Boolean)

	Private _fldInvoiceBillingAddress As String

	Private _fldInvoiceBillingAddressSource As System.Nullable(Of Integer)

	Private _fldInvoiceTotalLineDescExpSource As System.Nullable(Of Integer)

	''' <summary>
	''' String storage for the expense-side total-line text, independent of
	''' _fldInvoiceDefaultTotalLineDesc.
	''' </summary>
	Private _fldInvoiceDefaultTotalLineDescExp As String

	Private _fldInvoiceDefaultLongWorkCodes As System.Nullable(Of Boolean)

	Private _fldInvoiceLongWorkCodesSource As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Integer, separate from _fldBillingRateTierID further down; no code here copies one
	''' into the other.
	''' </summary>
	Private _fldBillingTierID As System.Nullable(Of Integer)

	Private _fldCustom1 As String

	Private _fldCustom2 As String

	Private _fldCustom3 As String

	Private _fldCustom4 As String

	''' <summary>
	''' This field and the five after it carry no fld prefix. No ColumnAttribute here gives a Name,
	''' so LINQ to SQL maps each property to a column with the property's own name, and these names
	''' must match the columns as they stand.
	''' </summary>
	Private _IsArchived As System.Nullable(Of Boolean)

	Private _IsDeleted As System.Nullable(Of Boolean)

	Private _IsDirty As System.Nullable(Of Boolean)

	Private _IsNew As System.Nullable(Of Boolean)

	Private _IsPrivate As System.Nullable(Of Boolean)

	''' <summary>
	''' Nullable Integer that starts as Nothing. Unlike _fldContactID, nothing fills it after an
	''' insert, because its column has no AutoSync and is not IsDbGenerated.
	''' </summary>
	Private _UniqueID As System.Nullable(Of Integer)

	Private _fldSyncEmployeeID As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Integer, independent of _fldBillingTierID; both may hold different numbers at the
	''' same time.
	''' </summary>
	Private _fldBillingRateTierID As System.Nullable(Of Integer)

	Private _fldLateChargeType As System.Nullable(Of Integer)

	''' <summary>
	''' Double storage for a Float column. Double.Equals treats two NaN values as equal, so the
	''' setter raises nothing when NaN is assigned over NaN.
	''' </summary>
	Private _fldLateChargeInterestRate As System.Nullable(Of Double)

	Private _fldLateChargeFlatFee As System.Nullable(Of Decimal)

	Private _fldLateChargeEnable As System.Nullable(Of Boolean)

	Private _fldLateChargeEnableSource As System.Nullable(Of Integer)

	Private _fldLateChargeTypeSource As System.Nullable(Of Integer)

	Private _fldLateChargeDescription As String

	Private _fldLateChargeDescriptionSource As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Boolean; the e-mail flags beside it are separate fields with no shared logic.
	''' </summary>
	Private _fldInvoiceDefaultToBeEmailed As System.Nullable(Of Boolean)

	Private _fldInvoiceDefaultEmailFormat As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultEmailSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintTimeCardNotes As System.Nullable(Of Boolean)

	Private _fldInvoicePrintTimeCardNotesSource As System.Nullable(Of Integer)

	Private _fldInvoiceInlineExpenses As System.Nullable(Of Boolean)

	Private _fldInvoiceInlineExpensesSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintWorkCodesSource As System.Nullable(Of Integer)

	Private _fldInvoicePrintWorkCodes As System.Nullable(Of Boolean)

	Private _fldUD5Label As System.Nullable(Of Boolean)

	Private _fldUD6Label As System.Nullable(Of Boolean)

	Private _fldUD7Label As System.Nullable(Of Boolean)

	Private _fldUD8Label As System.Nullable(Of Boolean)

	''' <summary>
	''' String storage for a 30-unit phone column; its extension lives in _fldMainExtension.
	''' </summary>
	Private _fldMainPhone As String

	Private _fldMainExtension As String

	''' <summary>
	''' Nullable Integer that no association uses. tblDocuments matches on fldContactID, not on this
	''' field.
	''' </summary>
	Private _fldCompanyID As System.Nullable(Of Integer)

	Private _fldPrintAs As String

	Private _fldInvoicePrintAmounts As System.Nullable(Of Boolean)

	Private _fldInvoicePrintAmountsSource As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Integer holding a bare number; no row is loaded for it.
	''' </summary>
	Private _fldBillingManagerID As System.Nullable(Of Integer)

	Private _fldAddressLine3 As String

	Private _fldStudentGradeID As System.Nullable(Of Integer)

	Private _fldRelationshipID As System.Nullable(Of Integer)

	Private _fldGuarantor As String

	Private _fldGrade As System.Nullable(Of Integer)

	Private _fldGender As System.Nullable(Of Short)

	Private _fldAge As System.Nullable(Of Short)

	''' <summary>
	''' Text storage of up to 32 units. It is compared as a string, not parsed as a number.
	''' </summary>
	Private _fldQBListID As String

	Private _fldQBEditSequence As String

	Private _fldQBDirty As System.Nullable(Of Boolean)

	Private _fldQBErrorDescription As String

	''' <summary>
	''' Single storage for a Real column, with about seven significant digits. A value with a short
	''' binary fraction such as 8.125 is held exactly, while 8.1 is held only approximately.
	''' </summary>
	Private _fldSalesTaxPercentage As System.Nullable(Of Single)

	''' <summary>
	''' Decimal storage for a Money column, with the same four-place column scale as _fldTaxPrepFee.
	''' </summary>
	Private _fldBeginningBalance As System.Nullable(Of Decimal)

	Private _fldContactMiddleInitial As String

	''' <summary>
	''' Integer storage, so only whole amounts fit. Fractions must be rounded by the caller before
	''' assignment.
	''' </summary>
	Private _fldContactIncome As System.Nullable(Of Integer)

	Private _fldContactEmployer As String

	Private _fldContactWorkAddress As String

	Private _fldContactWorkSuite As String

	Private _fldContactWorkCity As String

	Private _fldContactWorkStateID As System.Nullable(Of Integer)

	''' <summary>
	''' Integer storage for a ZIP column. A value written with a hyphen or letters cannot be stored
	''' here at all, so any text must be parsed to a number first.
	''' </summary>
	Private _fldContactWorkZipCode As System.Nullable(Of Integer)

	Private _fldContactBankName As String

	Private _fldContactBankAddress As String

	Private _fldContactBankBranch As String

	Private _fldContactBankCity As String

	Private _fldContactBankStateID As System.Nullable(Of Integer)

	Private _fldContactBankZipCode As System.Nullable(Of Integer)

	Private _fldContactBankPhone As String

	Private _fldContactBankExt As String

	Private _fldContactBankFax As String

	''' <summary>
	''' Integer storage for an amount; values above 2,147,483,647 cannot be represented.
	''' </summary>
	Private _fldContactLiquidAssets As System.Nullable(Of Integer)

	Private _fldContactNetWorth As System.Nullable(Of Integer)

	Private _fldContactTaxBracket As System.Nullable(Of Integer)

	Private _fldContactJointIncome As System.Nullable(Of Integer)

	Private _fldContactExperience As String

	Private _fldContactSpouseIncome As System.Nullable(Of Integer)

	Private _fldContactSpouseTaxBracket As System.Nullable(Of Integer)

	Private _fldContactObjective As String

	Private _fldContactLifeInsurance As System.Nullable(Of Integer)

	Private _fldContactLivingTrust As System.Nullable(Of Boolean)

	Private _fldDriverLicense As String

	''' <summary>
	''' Nullable Date for a datetime column, with the column's 1/300-second rounding of the time
	''' part.
	''' </summary>
	Private _fldDriverLicenseIssueDate As System.Nullable(Of Date)

	Private _fldDriverLicenseExpDate As System.Nullable(Of Date)

	Private _fldDriverLicenseIssuingEntity As String

	Private _fldPassport As String

	Private _fldPassportIssueDate As System.Nullable(Of Date)

	Private _fldPassportExpDate As System.Nullable(Of Date)

	Private _fldPassportIssuingEntity As String

	Private _fldGreenCard As String

	Private _fldGreenCardIssueDate As System.Nullable(Of Date)

	Private _fldGreenCardExpDate As System.Nullable(Of Date)

	Private _fldGreenCardIssuingEntity As String

	''' <summary>
	''' Nullable Integer that names another contact only by number. No association or EntityRef is
	''' built on it.
	''' </summary>
	Private _fldSpouseID As System.Nullable(Of Integer)

	Private _fldOccupation As String

	''' <summary>
	''' Nullable(Of Char) storage: it holds exactly one UTF-16 character or Nothing. A String must
	''' be converted to a single Char before it can be stored here.
	''' </summary>
	Private _fldMaritalStatus As System.Nullable(Of Char)

	Private _fldBen1 As System.Nullable(Of Integer)

	Private _fldBen2 As System.Nullable(Of Integer)

	''' <summary>
	''' String storage for an NVarChar(MAX) column. The whole text is loaded and written as one
	''' value.
	''' </summary>
	Private _fldAudit As String

	Private _fldHomeSchool As System.Nullable(Of Boolean)

	Private _fldCustom5 As String

	Private _fldPortalUserID As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Date; this class writes it only when its property is assigned.
	''' </summary>
	Private _fldModifiedDate As System.Nullable(Of Date)

	Private _fldModifiedBy As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultIncludeExpenseNotesSource As System.Nullable(Of Integer)

	Private _fldInvoiceDefaultIncludeExpenseNotes As System.Nullable(Of Boolean)

	''' <summary>
	''' Nothing on a contact created with New; it gains a value only from the database.
	''' </summary>
	Private _SSMA_TimeStamp As System.Data.Linq.Binary

	''' <summary>
	''' Nullable Boolean; this class reads it nowhere.
	''' </summary>
	Private _fldCreditHold As System.Nullable(Of Boolean)

	''' <summary>
	''' Nullable Integer that is part of the INSERT like any ordinary column.
	''' </summary>
	Private _fldCreatedBy As System.Nullable(Of Integer)

	Private _fldCreatedDate As System.Nullable(Of Date)

	''' <summary>
	''' Nullable Integer, a bare number rather than a reference to a loaded contact.
	''' </summary>
	Private _fldBillingContactID As System.Nullable(Of Integer)

	''' <summary>
	''' Nullable Boolean; nothing here acts on it.
	''' </summary>
	Private _fldSyncToOutlook As System.Nullable(Of Boolean)

	''' <summary>
	''' Nullable Boolean, the last column field. The EntitySet fields follow.
	''' </summary>
	Private _fldSyncToQuickBooks As System.Nullable(Of Boolean)

	''' <summary>
	''' Created once in the constructor and never replaced. The property setter refills this same
	''' instance through Assign, so a reference taken from the getter stays the live collection.
	''' </summary>
	Private _tblAltContacts As EntitySet(Of tblAltContact)

	''' <summary>
	''' Holds tblDocument rows matched on fldDocumentCompanyID. Its attach and detach callbacks are
	''' wired in the constructor.
	''' </summary>
	Private _tblDocuments As EntitySet(Of tblDocument)

	''' <summary>
	''' Holds tblFamilyInfo rows; like the other sets it is not Nothing once the constructor has
	''' run.
	''' </summary>
	Private _tblFamilyInfos As EntitySet(Of tblFamilyInfo)

	''' <summary>
	''' Holds tblNote rows matched on their fldContactID.
	''' </summary>
	Private _tblNotes As EntitySet(Of tblNote)

	''' <summary>
	''' Holds tblProject rows matched on fldProjectContactID.
	''' </summary>
	Private _tblProjects As EntitySet(Of tblProject)

	''' <summary>
	''' Holds tblToDo rows matched on fldToDoContactID.
	''' </summary>
	Private _tblToDos As EntitySet(Of tblToDo)

	''' <summary>
	''' Holds tblRelationship rows matched on fldContact1 only.
	''' </summary>
	Private _tblRelationships As EntitySet(Of tblRelationship)

       ''' <summary>
       ''' Each EntitySet is built here with its attach and detach callbacks. Adding an item to a
       ''' collection sets the item's tblContact to this contact, and removing it sets it back to
       ''' Nothing. The sets must exist before any property is read: the getters return them as
       ''' they are and the setters call Assign on them. LINQ to SQL also creates queried rows
       ''' through this parameterless constructor, so loaded contacts get the same wiring.
       ''' </summary>
       Public Sub New()
           ' AddressOf Me binds both callbacks to this particular contact. An item added to this
           ' set therefore gets this contact, not another, as its tblContact.
           Me._tblAltContacts = New EntitySet(Of tblAltContact)(
               New Action(Of tblAltContact)(AddressOf Me.attach_tblAltContacts),
               New Action(Of tblAltContact)(AddressOf Me.detach_tblAltContacts)
               )
           ' The document set is wired the same way. It stays empty until an item is added or,
           ' with deferred loading, until it is enumerated.
           Me._tblDocuments = New EntitySet(Of tblDocument)(
               New Action(Of tblDocument)(AddressOf Me.attach_tblDocuments),
               New Action(Of tblDocument)(AddressOf Me.detach_tblDocuments)
               )
           ' The attach callback runs when the EntitySet adds an item, and the detach callback
           ' when it removes one.
           Me._tblFamilyInfos = New EntitySet(Of tblFamilyInfo)(
               New Action(Of tblFamilyInfo)(AddressOf Me.attach_tblFamilyInfos),
               New Action(Of tblFamilyInfo)(AddressOf Me.detach_tblFamilyInfos)
               )
           ' Same pattern for notes. Constructing an EntitySet like this does not touch the
           ' database.
           Me._tblNotes = New EntitySet(Of tblNote)(
               New Action(Of tblNote)(AddressOf Me.attach_tblNotes),
               New Action(Of tblNote)(AddressOf Me.detach_tblNotes)
               )
           ' The join column on the project side is fldProjectContactID, but the callbacks here
           ' only set the project's tblContact.
           Me._tblProjects = New EntitySet(Of tblProject)(
               New Action(Of tblProject)(AddressOf Me.attach_tblProjects),
               New Action(Of tblProject)(AddressOf Me.detach_tblProjects)
               )
           ' To-dos are wired the same way, with their own pair of callbacks.
           Me._tblToDos = New EntitySet(Of tblToDo)(
               New Action(Of tblToDo)(AddressOf Me.attach_tblToDos),
               New Action(Of tblToDo)(AddressOf Me.detach_tblToDos)
               )
           ' Last of the seven sets. Every set must be created here, because the getters return
           ' the fields and the setters call Assign on them with no Nothing check.
           Me._tblRelationships = New EntitySet(Of tblRelationship)(
               New Action(Of tblRelationship)(AddressOf Me.attach_tblRelationships),
               New Action(Of tblRelationship)(AddressOf Me.detach_tblRelationships)
               )
       End Sub

       ''' <summary>
       ''' This is the identity primary key. IsDbGenerated keeps it out of the INSERT, and
       ''' AutoSync.OnInsert writes the generated number into the field afterwards. A new contact
       ''' therefore reads 0 until SubmitChanges has run. All seven associations below use this
       ''' value as ThisKey. LINQ to SQL refuses a changed key on a tracked contact at submit; this
       ''' setter checks nothing.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactID() As Integer
           Get
               ' No ColumnAttribute in this class sets Name, so LINQ to SQL maps each property to
               ' the column with the property's own name. Renaming a property therefore changes
               ' the column it reads and writes, for this key and every other column.
               Return Me._fldContactID
           End Get
           Set(ByVal value As Integer)
               ' A plain = comparison is enough because Integer cannot be Nothing. Assigning the
               ' same ID again raises no events.
               If ((Me._fldContactID = value) _
                           = False) Then
                   ' Nothing in this setter updates the seven EntitySets. Children already loaded
                   ' into them stay as they were, so assigning a new ID by hand does not move
                   ' them.
                   Me.SendPropertyChanging()
                   Me._fldContactID = value
                   ' Each setter passes its own name as a literal string. The compiler does not
                   ' check that literal, so a renamed property with a stale string still builds
                   ' and then notifies listeners under the old name.
                   Me.SendPropertyChanged("fldContactID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' UpdateCheck.Never on this column and all others leaves concurrency to SSMA_TimeStamp.
       ''' The old value of this column is never compared at save time.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactTypeID() As System.Nullable(Of Integer)
           Get
               ' A NULL column arrives here as Nothing. Callers must test HasValue before reading
               ' .Value, which throws InvalidOperationException when the value is Nothing.
               Return Me._fldContactTypeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Nullable.Equals treats two Nothing values as equal and treats Nothing as
               ' different from any number. Clearing an already empty field raises no events,
               ' while 0 replacing Nothing does.
               If (Me._fldContactTypeID.Equals(value) = False) Then
                   ' Example: going from Nothing to 3, Equals returns False and this runs once; a
                   ' second assignment of 3 finds Equals True and stops at the test.
                   Me.SendPropertyChanging()
                   Me._fldContactTypeID = value
                   Me.SendPropertyChanged("fldContactTypeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A name longer than 60 characters passes this setter. The limit is only applied by the
       ''' database on SubmitChanges.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyName", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCompanyName() As String
           Get
               Return Me._fldCompanyName
           End Get
           Set(ByVal value As String)
               ' The shared String.Equals accepts Nothing on either side and compares ordinally
               ' and case-sensitively. "smith" replacing "Smith" counts as a change. So does ""
               ' replacing Nothing, and the empty string is then written as '' rather than NULL.
               If (String.Equals(Me._fldCompanyName, value) = False) Then
                   ' Trailing spaces count here. "Acme " replacing "Acme" raises both events and
                   ' the spaces are saved, although SQL Server equality in a WHERE clause ignores
                   ' trailing spaces.
                   Me.SendPropertyChanging()
                   Me._fldCompanyName = value
                   ' The changed event follows the write, so a handler that reads fldCompanyName
                   ' sees the new name. On a tracked row, the tracker already holds the old one by
                   ' then.
                   Me.SendPropertyChanged("fldCompanyName")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Only 15 characters fit. A 16-character first name is accepted here and meets the column
       ''' limit only when saved.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFirstName", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldFirstName() As String
           Get
               Return Me._fldFirstName
           End Get
           Set(ByVal value As String)
               ' After the name moves from Nothing to "", a query filtering on fldFirstName Is
               ' Nothing, which translates to IS NULL, no longer returns the row.
               If (String.Equals(Me._fldFirstName, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldFirstName = value
                   Me.SendPropertyChanged("fldFirstName")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the same 15-character limit as fldFirstName, again applied only by the
       ''' database.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLastName", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLastName() As String
           Get
               Return Me._fldLastName
           End Get
           Set(ByVal value As String)
               ' The limit counts UTF-16 code units, the same units String.Length counts. A value
               ' whose Length is 15 fits whatever letters it contains.
               If (String.Equals(Me._fldLastName, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLastName = value
                   Me.SendPropertyChanged("fldLastName")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A title may be up to 25 characters; the setter does not check the length.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTitle", DbType:="NVarChar(25)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldTitle() As String
           Get
               Return Me._fldTitle
           End Get
           Set(ByVal value As String)
               ' The test runs before any event, so a bound control that writes back the same
               ' title on every refresh raises nothing. An untouched row then stays out of the
               ' next update.
               If (String.Equals(Me._fldTitle, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldTitle = value
                   Me.SendPropertyChanged("fldTitle")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is free text up to 30 characters with no format imposed. Spaces, dashes and
       ''' brackets count toward the 30.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldWorkPhone() As String
           Get
               Return Me._fldWorkPhone
           End Get
           Set(ByVal value As String)
               ' Formatting counts as a change. "(555) 123-4567" replacing "555-123-4567" raises
               ' both events and is saved as typed, because the comparison is ordinal.
               If (String.Equals(Me._fldWorkPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldWorkPhone = value
                   Me.SendPropertyChanged("fldWorkPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters, with no format check.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFaxPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldFaxPhone() As String
           Get
               ' Returns exactly what was stored or loaded. Nothing trims, formats or validates
               ' the number on the way out.
               Return Me._fldFaxPhone
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldFaxPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldFaxPhone = value
                   Me.SendPropertyChanged("fldFaxPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Five characters at most, against 10 for fldMainExtension. "12345" fits and "123456" does
       ''' not.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkExtension", DbType:="NVarChar(5)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldWorkExtension() As String
           Get
               ' Text rather than a number, so "0012" reads back with its leading zeros; it is
               ' four characters and fits the five allowed.
               Return Me._fldWorkExtension
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldWorkExtension, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldWorkExtension = value
                   Me.SendPropertyChanged("fldWorkExtension")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters of free text.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHomePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldHomePhone() As String
           Get
               Return Me._fldHomePhone
           End Get
           Set(ByVal value As String)
               ' String.Equals(Nothing, Nothing) is True, so clearing an already empty home phone
               ' stops here without events.
               If (String.Equals(Me._fldHomePhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldHomePhone = value
                   Me.SendPropertyChanged("fldHomePhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters. This column is independent of the other phone columns.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMobilePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldMobilePhone() As String
           Get
               Return Me._fldMobilePhone
           End Get
           Set(ByVal value As String)
               ' Letters are compared with their case, so "x12" and "X12" inside a number count as
               ' different values and both events fire.
               If (String.Equals(Me._fldMobilePhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldMobilePhone = value
                   Me.SendPropertyChanged("fldMobilePhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters. fldExtraPhone1Desc is a separate 50-character column.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldExtraPhone1", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldExtraPhone1() As String
           Get
               Return Me._fldExtraPhone1
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldExtraPhone1, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldExtraPhone1 = value
                   ' Only this name is reported. fldExtraPhone1Desc gets no event when the number
                   ' changes, so a binding on the description does not refresh.
                   Me.SendPropertyChanged("fldExtraPhone1")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters, stored whether or not fldExtraPhone1 holds a number.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldExtraPhone1Desc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldExtraPhone1Desc() As String
           Get
               Return Me._fldExtraPhone1Desc
           End Get
           Set(ByVal value As String)
               ' The description is compared on its own. Clearing fldExtraPhone1 leaves this text
               ' in place, and no event fires here.
               If (String.Equals(Me._fldExtraPhone1Desc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldExtraPhone1Desc = value
                   Me.SendPropertyChanged("fldExtraPhone1Desc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldExtraPhone2", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldExtraPhone2() As String
           Get
               Return Me._fldExtraPhone2
           End Get
           Set(ByVal value As String)
               ' Same ordinal test as fldExtraPhone1. The two extra phones are not compared with
               ' each other, so both may hold the same number.
               If (String.Equals(Me._fldExtraPhone2, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldExtraPhone2 = value
                   Me.SendPropertyChanged("fldExtraPhone2")
               End If
           End Set
       End Property

       ''' <summary>
       ''' The lower-case e appears in the field, the property and the string passed to
       ''' SendPropertyChanged. All three must stay the same.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldextraPhone2Desc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldextraPhone2Desc() As String
           Get
               Return Me._fldextraPhone2Desc
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldextraPhone2Desc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldextraPhone2Desc = value
                   ' Listeners receive "fldextraPhone2Desc" with the lower-case e. A handler that
                   ' tests the name by ordinal equality against "fldExtraPhone2Desc" does not
                   ' match.
                   Me.SendPropertyChanged("fldextraPhone2Desc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPager", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPager() As String
           Get
               ' Returns the stored text. A NULL column gives Nothing here, not an empty string.
               Return Me._fldPager
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldPager, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPager = value
                   Me.SendPropertyChanged("fldPager")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters, with no format check.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustServPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustServPhone() As String
           Get
               Return Me._fldCustServPhone
           End Get
           Set(ByVal value As String)
               ' fldCustServPhone, fldSalesPhone and fldTechSupportPhone are stored separately.
               ' Their setters do not look at each other, so the same number may appear in all
               ' three.
               If (String.Equals(Me._fldCustServPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustServPhone = value
                   Me.SendPropertyChanged("fldCustServPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalesPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSalesPhone() As String
           Get
               Return Me._fldSalesPhone
           End Get
           Set(ByVal value As String)
               ' Reassigning the same number raises nothing, while one that differs by even a
               ' single space raises both events.
               If (String.Equals(Me._fldSalesPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSalesPhone = value
                   Me.SendPropertyChanged("fldSalesPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTechSupportPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldTechSupportPhone() As String
           Get
               Return Me._fldTechSupportPhone
           End Get
           Set(ByVal value As String)
               ' Same test as the other phone setters; the old value is reported to the tracker
               ' only if this line is passed.
               If (String.Equals(Me._fldTechSupportPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldTechSupportPhone = value
                   Me.SendPropertyChanged("fldTechSupportPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Eleven characters leave room for nine digits with two separators. The setter checks
       ''' neither length nor format.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSocialSecurityNum", DbType:="NVarChar(11)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSocialSecurityNum() As String
           Get
               ' Returns the text exactly as stored, separators included. Code that needs digits
               ' only must remove them itself.
               Return Me._fldSocialSecurityNum
           End Get
           Set(ByVal value As String)
               ' Example: "123-45-6789" is eleven characters and fits, and "123456789" is nine and
               ' fits too. They are different strings, so switching between the two forms raises
               ' the change events.
               If (String.Equals(Me._fldSocialSecurityNum, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSocialSecurityNum = value
                   Me.SendPropertyChanged("fldSocialSecurityNum")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Ten characters at most. No format is checked here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFEIN", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldFEIN() As String
           Get
               Return Me._fldFEIN
           End Get
           Set(ByVal value As String)
               ' Example: "12-3456789" is ten characters and fits exactly, but an added space
               ' makes eleven and fails at save.
               If (String.Equals(Me._fldFEIN, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldFEIN = value
                   Me.SendPropertyChanged("fldFEIN")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is text, so leading zeros are kept, and "007" and "7" are different values to the
       ''' setter.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustomerNumber", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustomerNumber() As String
           Get
               ' Sorting on this value is a text sort, so "10" comes before "9" unless the caller
               ' pads or converts the numbers.
               Return Me._fldCustomerNumber
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldCustomerNumber, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustomerNumber = value
                   Me.SendPropertyChanged("fldCustomerNumber")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Nine characters at most. A tenth character is only refused by the database on save.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAccountNumber", DbType:="NVarChar(9)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAccountNumber() As String
           Get
               Return Me._fldAccountNumber
           End Get
           Set(ByVal value As String)
               ' No trimming is done. " 12345678 " is ten characters and exceeds the nine the
               ' column holds, even though the digits alone fit.
               If (String.Equals(Me._fldAccountNumber, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAccountNumber = value
                   Me.SendPropertyChanged("fldAccountNumber")
               End If
           End Set
       End Property

       ''' <summary>
       ''' 45 characters, the same as fldAddressLine2. fldAddressLine3 allows 50.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine1", DbType:="NVarChar(45)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAddressLine1() As String
           Get
               Return Me._fldAddressLine1
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldAddressLine1, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine1 = value
                   Me.SendPropertyChanged("fldAddressLine1")
               End If
           End Set
       End Property

       ''' <summary>
       ''' 45 characters; the setter does not check the length.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine2", DbType:="NVarChar(45)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAddressLine2() As String
           Get
               ' Returns Nothing for a NULL column. Code that joins the address lines must skip
               ' Nothing as well as "".
               Return Me._fldAddressLine2
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldAddressLine2, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine2 = value
                   Me.SendPropertyChanged("fldAddressLine2")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCity() As String
           Get
               Return Me._fldCity
           End Get
           Set(ByVal value As String)
               ' Case matters. "springfield" replacing "Springfield" raises both events and saves
               ' the lower-case form.
               If (String.Equals(Me._fldCity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCity = value
                   Me.SendPropertyChanged("fldCity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a number, unlike fldStateID, which is NVarChar(17). The two are separate columns
       ''' and this class does not keep them in step.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldState", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldState() As System.Nullable(Of Integer)
           Get
               ' Returns the Int column as Nothing when it was NULL. Nothing here looks the number
               ' up or turns it into text.
               Return Me._fldState
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldState.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldState = value
                   Me.SendPropertyChanged("fldState")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is text, so leading zeros and separators are kept. It differs from
       ''' fldContactWorkZipCode and fldContactBankZipCode, which are Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldZipCode", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldZipCode() As String
           Get
               Return Me._fldZipCode
           End Get
           Set(ByVal value As String)
               ' A five-digit and a nine-digit form of the same code, "02134" and "02134-1234",
               ' are different strings here. Both fit in 30 characters.
               If (String.Equals(Me._fldZipCode, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldZipCode = value
                   Me.SendPropertyChanged("fldZipCode")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 255 characters. No address format is checked here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailAddress", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldEmailAddress() As String
           Get
               Return Me._fldEmailAddress
           End Get
           Set(ByVal value As String)
               ' A change of case alone counts as a change and is saved, because the comparison is
               ' ordinal.
               If (String.Equals(Me._fldEmailAddress, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailAddress = value
                   Me.SendPropertyChanged("fldEmailAddress")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX) declares no length limit, so any length passes here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWebAddress", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldWebAddress() As String
           Get
               Return Me._fldWebAddress
           End Get
           Set(ByVal value As String)
               ' Neither this setter nor the column imposes a length. The bound is the server's
               ' own storage limit for NVarChar(MAX).
               If (String.Equals(Me._fldWebAddress, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldWebAddress = value
                   Me.SendPropertyChanged("fldWebAddress")
               End If
           End Set
       End Property

       ''' <summary>
       ''' An NVarChar(MAX) free-text column with no declared length limit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldNotes() As String
           Get
               ' The storage field is a plain String, not a deferred Link, so this column is
               ' loaded with every query that returns the row.
               Return Me._fldNotes
           End Get
           Set(ByVal value As String)
               ' Long notes are compared character by character, so a large text that did not
               ' change still costs a full ordinal comparison on each assignment.
               If (String.Equals(Me._fldNotes, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldNotes = value
                   Me.SendPropertyChanged("fldNotes")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A plain Int with no association on this class. No referenced row is loaded or checked,
       ''' and any number or Nothing passes.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAssignedEmpID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAssignedEmpID() As System.Nullable(Of Integer)
           Get
               Return Me._fldAssignedEmpID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Any number, including 0 or a negative one, passes this test and is stored; only
               ' equality with the current value stops it.
               If (Me._fldAssignedEmpID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAssignedEmpID = value
                   Me.SendPropertyChanged("fldAssignedEmpID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' SQL datetime starts at 1753-01-01. Date.MinValue (0001-01-01), the value of an unset
       ''' Date, fails at SubmitChanges. Times are stored in steps of about 1/300 second, so
       ''' 12:00:00.001 reads back as 12:00:00.000.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFYEnding", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldFYEnding() As System.Nullable(Of Date)
           Get
               ' The datetime column stores no zone or offset, so nothing about the value's zone
               ' survives a save and reload.
               Return Me._fldFYEnding
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' Date equality compares ticks only. Two values with the same ticks but a
               ' different Kind count as equal and raise no events.
               If (Me._fldFYEnding.Equals(value) = False) Then
                   ' The datetime column rounds times to .000, .003 or .007 of a second, so
                   ' 23:59:59.999 on any day is stored as midnight of the following day.
                   Me.SendPropertyChanging()
                   Me._fldFYEnding = value
                   Me.SendPropertyChanged("fldFYEnding")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association here. Any integer or Nothing is stored.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEntityTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldEntityTypeID() As System.Nullable(Of Integer)
           Get
               Return Me._fldEntityTypeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' An unset value stays Nothing and saves NULL; no default type is supplied here.
               If (Me._fldEntityTypeID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldEntityTypeID = value
                   Me.SendPropertyChanged("fldEntityTypeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int; nothing in this class checks it against another table.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProfessionID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldProfessionID() As System.Nullable(Of Integer)
           Get
               ' Returns Nothing for a NULL column; GetValueOrDefault() would give 0 instead,
               ' which is a different value to the setter.
               Return Me._fldProfessionID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldProfessionID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldProfessionID = value
                   Me.SendPropertyChanged("fldProfessionID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, stored as given.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIndustryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldIndustryID() As System.Nullable(Of Integer)
           Get
               Return Me._fldIndustryID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldIndustryID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldIndustryID = value
                   ' Only fldIndustryID is named in the event; no other property is recomputed
                   ' when it changes.
                   Me.SendPropertyChanged("fldIndustryID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' fldProductLine1ID, 2ID and 3ID are three independent columns. Nothing keeps them
       ''' distinct or filled in order.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProductLine1ID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldProductLine1ID() As System.Nullable(Of Integer)
           Get
               Return Me._fldProductLine1ID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' The change test is per column, so the order of assignments among the three
               ' product lines does not affect what is saved.
               If (Me._fldProductLine1ID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldProductLine1ID = value
                   Me.SendPropertyChanged("fldProductLine1ID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Independent of fldProductLine1ID. The same number may appear in more than one of the
       ''' three.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProductLine2ID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldProductLine2ID() As System.Nullable(Of Integer)
           Get
               Return Me._fldProductLine2ID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' A value equal to fldProductLine1ID passes this test, because only this column's
               ' own value is compared.
               If (Me._fldProductLine2ID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldProductLine2ID = value
                   Me.SendPropertyChanged("fldProductLine2ID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, stored as given.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProductLine3ID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldProductLine3ID() As System.Nullable(Of Integer)
           Get
               ' Returns Nothing when the third line is unset; nothing here moves a value up from
               ' a later column.
               Return Me._fldProductLine3ID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldProductLine3ID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldProductLine3ID = value
                   Me.SendPropertyChanged("fldProductLine3ID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no lookup in this class.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPaymentTermID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPaymentTermID() As System.Nullable(Of Integer)
           Get
               Return Me._fldPaymentTermID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Any integer is stored as given; a number with no matching term is saved without
               ' complaint from this class.
               If (Me._fldPaymentTermID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPaymentTermID = value
                   Me.SendPropertyChanged("fldPaymentTermID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is separate from fldAssignedEmpID, fldOwnerID and fldSyncEmployeeID. None of them
       ''' is derived from another here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldEmployeeID() As System.Nullable(Of Integer)
           Get
               Return Me._fldEmployeeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Assigning the same employee number twice raises nothing, so binding code can
               ' write it on each refresh without marking the row changed.
               If (Me._fldEmployeeID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldEmployeeID = value
                   Me.SendPropertyChanged("fldEmployeeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' SQL money keeps four decimal places, so 125.12345 comes back with only four. Its range
       ''' is about ±922 trillion, and a larger Decimal fails on save.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTaxPrepFee", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldTaxPrepFee() As System.Nullable(Of Decimal)
           Get
               ' Nothing means no fee recorded, which differs from 0D. Sums that should treat
               ' Nothing as 0 must do so explicitly.
               Return Me._fldTaxPrepFee
           End Get
           Set(ByVal value As System.Nullable(Of Decimal))
               ' Decimal equality ignores trailing zeros. 125.5D and 125.50D are equal, so
               ' rewriting the fee with a different scale raises no events.
               If (Me._fldTaxPrepFee.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldTaxPrepFee = value
                   Me.SendPropertyChanged("fldTaxPrepFee")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the same datetime range and 1/300-second rounding as fldFYEnding.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDOI", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDOI() As System.Nullable(Of Date)
           Get
               ' Returns the stored date and time together. Code that wants only the day must drop
               ' the time part itself.
               Return Me._fldDOI
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldDOI.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDOI = value
                   Me.SendPropertyChanged("fldDOI")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a DateTime column. fldAge is a separate SmallInt, and nothing here derives one
       ''' from the other.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDOB", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDOB() As System.Nullable(Of Date)
           Get
               Return Me._fldDOB
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' Date equality here includes the time of day, so the same date at 00:00 and at
               ' 12:00 counts as a change and is saved.
               If (Me._fldDOB.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDOB = value
                   Me.SendPropertyChanged("fldDOB")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, not an association. Nothing checks that it names a contact.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReferredBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldReferredBy() As System.Nullable(Of Integer)
           Get
               Return Me._fldReferredBy
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Any integer, including this contact's own fldContactID, is accepted; the setter
               ' compares only with the stored value.
               If (Me._fldReferredBy.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldReferredBy = value
                   Me.SendPropertyChanged("fldReferredBy")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOwnerID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldOwnerID() As System.Nullable(Of Integer)
           Get
               Return Me._fldOwnerID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Nothing and 0 are different owners to this test, and 0 is saved as 0, not NULL.
               If (Me._fldOwnerID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldOwnerID = value
                   Me.SendPropertyChanged("fldOwnerID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Bit maps to a three-state Nullable(Of Boolean). A VB If treats Nothing as False, so a
       ''' row that never set the flag acts as unchecked unless code tests HasValue.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewEstimates", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldReviewEstimates() As System.Nullable(Of Boolean)
           Get
               Return Me._fldReviewEstimates
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Example: False replacing Nothing raises the events and saves 0 to the Bit column,
               ' so the row stops matching queries that look for NULL.
               If (Me._fldReviewEstimates.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldReviewEstimates = value
                   Me.SendPropertyChanged("fldReviewEstimates")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is text of up to 17 characters, unlike the Int column fldState.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStateID", DbType:="NVarChar(17)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldStateID() As String
           Get
               ' Returns the text as stored. It may hold letters, digits or both, since the setter
               ' checks neither.
               Return Me._fldStateID
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldStateID, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldStateID = value
                   Me.SendPropertyChanged("fldStateID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Three characters at most: "100" fits and "1000" does not.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSpeedDial", DbType:="NVarChar(3)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSpeedDial() As String
           Get
               Return Me._fldSpeedDial
           End Get
           Set(ByVal value As String)
               ' Compared as text, so "07" and "7" are different speed-dial values; "007" also
               ' fits the three characters.
               If (String.Equals(Me._fldSpeedDial, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSpeedDial = value
                   Me.SendPropertyChanged("fldSpeedDial")
               End If
           End Set
       End Property

       ''' <summary>
       ''' True, False or Nothing; Nothing is written as NULL.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrintInvoiceNumber", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPrintInvoiceNumber() As System.Nullable(Of Boolean)
           Get
               Return Me._fldPrintInvoiceNumber
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Three states mean two distinct changes: Nothing to False and False to True each
               ' raise both events once.
               If (Me._fldPrintInvoiceNumber.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPrintInvoiceNumber = value
                   Me.SendPropertyChanged("fldPrintInvoiceNumber")
               End If
           End Set
       End Property

       ''' <summary>
       ''' SmallInt maps to Short, with a range of -32768 to 32767. fldInvoiceDefaultTypeNew is
       ''' Int, so copying a value above 32767 from it into this column overflows.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultType", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultType() As System.Nullable(Of Short)
           Get
               ' Returns a Short. Widening it to Integer for comparison with
               ' fldInvoiceDefaultTypeNew is lossless in that direction.
               Return Me._fldInvoiceDefaultType
           End Get
           Set(ByVal value As System.Nullable(Of Short))
               If (Me._fldInvoiceDefaultType.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultType = value
                   Me.SendPropertyChanged("fldInvoiceDefaultType")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX); the paragraph text has no declared limit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultHeaderParagraph", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultHeaderParagraph() As String
           Get
               ' Returns the whole paragraph with whatever line breaks it was given; nothing here
               ' normalises them.
               Return Me._fldInvoiceDefaultHeaderParagraph
           End Get
           Set(ByVal value As String)
               ' A paragraph that differs only in its line-break characters, such as CR LF against
               ' LF, counts as a change under the ordinal comparison.
               If (String.Equals(Me._fldInvoiceDefaultHeaderParagraph, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultHeaderParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultHeaderParagraph")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX), with no declared limit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultDescParagraph", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultDescParagraph() As String
           Get
               Return Me._fldInvoiceDefaultDescParagraph
           End Get
           Set(ByVal value As String)
               ' Paragraph length does not affect the outcome: the events fire once per assignment
               ' that actually changes the text.
               If (String.Equals(Me._fldInvoiceDefaultDescParagraph, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultDescParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultDescParagraph")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX), with no declared limit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultClosingParagraph", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultClosingParagraph() As String
           Get
               ' Returns Nothing for a NULL column and "" for a saved empty paragraph. Code that
               ' prints the closing must handle both.
               Return Me._fldInvoiceDefaultClosingParagraph
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldInvoiceDefaultClosingParagraph, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultClosingParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultClosingParagraph")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit stored independently of fldInvoiceUseHeaderSource. Setting one does not
       ''' touch the other.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseHeader", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultUseHeader() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseHeader
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Changing this default raises no event for fldInvoiceUseHeaderSource, so a view
               ' that shows both refreshes only this one.
               If (Me._fldInvoiceDefaultUseHeader.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseHeader = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseHeader")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit; Nothing is a third state that is distinct from False.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseClosing", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultUseClosing() As System.Nullable(Of Boolean)
           Get
               ' Returns Nothing when the column is NULL. Callers deciding whether to print a
               ' closing must choose what Nothing means, since this class does not.
               Return Me._fldInvoiceDefaultUseClosing
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoiceDefaultUseClosing.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseClosing = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseClosing")
               End If
           End Set
       End Property

       ''' <summary>
       ''' The capital H here differs from the lower-case h in fldInvoiceUseLetterheadSource. Names
       ''' are matched exactly.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseLetterHead", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultUseLetterHead() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseLetterHead
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoiceDefaultUseLetterHead.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseLetterHead = value
                   ' The event name keeps the capital H. A listener comparing names with the
                   ' lower-case spelling used by fldInvoiceUseLetterheadSource does not match it.
                   Me.SendPropertyChanged("fldInvoiceDefaultUseLetterHead")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters. The expense counterpart is fldInvoiceDefaultTotalLineDescExp.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTotalLineDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultTotalLineDesc() As String
           Get
               Return Me._fldInvoiceDefaultTotalLineDesc
           End Get
           Set(ByVal value As String)
               ' Compared ordinally. The expense counterpart fldInvoiceDefaultTotalLineDescExp is
               ' not updated when this one changes.
               If (String.Equals(Me._fldInvoiceDefaultTotalLineDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTotalLineDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTotalLineDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultToBePrinted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultToBePrinted() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultToBePrinted
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' True replacing Nothing raises both events, and writing True again raises none.
               If (Me._fldInvoiceDefaultToBePrinted.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultToBePrinted = value
                   Me.SendPropertyChanged("fldInvoiceDefaultToBePrinted")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit; Nothing is written as NULL.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultShowSubtotal", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultShowSubtotal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultShowSubtotal
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Each invoice flag is tested on its own, so setting several in a row raises one
               ' pair of events for each flag that actually changes.
               If (Me._fldInvoiceDefaultShowSubtotal.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultShowSubtotal = value
                   Me.SendPropertyChanged("fldInvoiceDefaultShowSubtotal")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintAging", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrintAging() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintAging
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Nothing, True and False are saved as NULL, 1 and 0. A reload gives back the same
               ' three states.
               If (Me._fldInvoiceDefaultPrintAging.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintAging = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintAging")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintPrevBalancePayment", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrintPrevBalancePayment() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored state; Nothing is not turned into False on the way out.
               Return Me._fldInvoiceDefaultPrintPrevBalancePayment
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoiceDefaultPrintPrevBalancePayment.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintPrevBalancePayment = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintPrevBalancePayment")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit, separate from fldInvoiceInlineExpenses.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultIncludeExpense", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultIncludeExpense() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultIncludeExpense
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Changing this flag does not touch fldInvoiceInlineExpenses or
               ' fldInvoiceIncludeExpenseSource; each keeps its own value.
               If (Me._fldInvoiceDefaultIncludeExpense.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultIncludeExpense = value
                   Me.SendPropertyChanged("fldInvoiceDefaultIncludeExpense")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultDiscountDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultDiscountDesc() As String
           Get
               Return Me._fldInvoiceDefaultDiscountDesc
           End Get
           Set(ByVal value As String)
               ' The 50-character limit applies at save, so a longer description passes this test
               ' and fires the events.
               If (String.Equals(Me._fldInvoiceDefaultDiscountDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultDiscountDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultDiscountDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrevBalanceDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrevBalanceDesc() As String
           Get
               Return Me._fldInvoiceDefaultPrevBalanceDesc
           End Get
           Set(ByVal value As String)
               ' Case-sensitive, so "Previous Balance" and "previous balance" are different texts
               ' here.
               If (String.Equals(Me._fldInvoiceDefaultPrevBalanceDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrevBalanceDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrevBalanceDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPaymentDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPaymentDesc() As String
           Get
               ' Returns the stored text or Nothing; no default wording is supplied by this class.
               Return Me._fldInvoiceDefaultPaymentDesc
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldInvoiceDefaultPaymentDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPaymentDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPaymentDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' The lower-case i must stay the same in the field, the property and the event name
       ''' string.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceDefaultBalanceDueDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldinvoiceDefaultBalanceDueDesc() As String
           Get
               Return Me._fldinvoiceDefaultBalanceDueDesc
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldinvoiceDefaultBalanceDueDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldinvoiceDefaultBalanceDueDesc = value
                   ' Listeners receive the lower-case i spelling, while the companion
                   ' fldInvoiceBalanceDueDescSource uses a capital I.
                   Me.SendPropertyChanged("fldinvoiceDefaultBalanceDueDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This and every other *Source column is a nullable Int with no range check in this class.
       ''' Any integer or Nothing is stored.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTypeSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceTypeSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceTypeSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Example: 2 replacing 1 raises both events. The class attaches no meaning to
               ' either number.
               If (Me._fldInvoiceTypeSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceTypeSource = value
                   Me.SendPropertyChanged("fldInvoiceTypeSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, stored as given.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseLetterheadSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceUseLetterheadSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceUseLetterheadSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceUseLetterheadSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseLetterheadSource = value
                   ' The lower-case h in this event name matches the property.
                   ' fldInvoiceDefaultUseLetterHead spells it with a capital H.
                   Me.SendPropertyChanged("fldInvoiceUseLetterheadSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, independent of the Bit column fldPrintInvoiceNumber.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintInvoiceNumberSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintInvoiceNumberSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoicePrintInvoiceNumberSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' This setter and the one for fldPrintInvoiceNumber do not call each other.
               ' Assigning one leaves the other's value and events alone.
               If (Me._fldInvoicePrintInvoiceNumberSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintInvoiceNumberSource = value
                   Me.SendPropertyChanged("fldInvoicePrintInvoiceNumberSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceToBePrintedSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceToBePrintedSource() As System.Nullable(Of Integer)
           Get
               ' Returns Nothing for a NULL column, like every *Source getter in this class.
               Return Me._fldInvoiceToBePrintedSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceToBePrintedSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceToBePrintedSource = value
                   Me.SendPropertyChanged("fldInvoiceToBePrintedSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTotalLineDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceTotalLineDescSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number with no lookup.
               Return Me._fldInvoiceTotalLineDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceTotalLineDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceTotalLineDescSource = value
                   Me.SendPropertyChanged("fldInvoiceTotalLineDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseHeaderSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceUseHeaderSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceUseHeaderSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Paired by name with fldInvoiceDefaultUseHeader, yet stored and notified on its
               ' own.
               If (Me._fldInvoiceUseHeaderSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseHeaderSource = value
                   Me.SendPropertyChanged("fldInvoiceUseHeaderSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceHeaderSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceHeaderSource() As System.Nullable(Of Integer)
           Get
               ' Returns the number as stored; reading it changes nothing else.
               Return Me._fldInvoiceHeaderSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceHeaderSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceHeaderSource = value
                   Me.SendPropertyChanged("fldInvoiceHeaderSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDescSource() As System.Nullable(Of Integer)
           Get
               ' Returns Nothing or a number; the class does not interpret it.
               Return Me._fldInvoiceDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDescSource = value
                   Me.SendPropertyChanged("fldInvoiceDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseClosingSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceUseClosingSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceUseClosingSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Paired by name with fldInvoiceDefaultUseClosing; neither setter reads the other.
               If (Me._fldInvoiceUseClosingSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseClosingSource = value
                   Me.SendPropertyChanged("fldInvoiceUseClosingSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceClosingSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceClosingSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number with no range check.
               Return Me._fldInvoiceClosingSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceClosingSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceClosingSource = value
                   Me.SendPropertyChanged("fldInvoiceClosingSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceShowSubtotalSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceShowSubtotalSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number; fldInvoiceDefaultShowSubtotal is not consulted.
               Return Me._fldInvoiceShowSubtotalSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceShowSubtotalSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceShowSubtotalSource = value
                   Me.SendPropertyChanged("fldInvoiceShowSubtotalSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAgingSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintAgingSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number; fldInvoiceDefaultPrintAging is independent.
               Return Me._fldInvoicePrintAgingSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintAgingSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintAgingSource = value
                   Me.SendPropertyChanged("fldInvoicePrintAgingSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintPrevBalancePaymentSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintPrevBalancePaymentSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number as given.
               Return Me._fldInvoicePrintPrevBalancePaymentSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintPrevBalancePaymentSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintPrevBalancePaymentSource = value
                   Me.SendPropertyChanged("fldInvoicePrintPrevBalancePaymentSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeExpenseSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceIncludeExpenseSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number; fldInvoiceDefaultIncludeExpense is not read here.
               Return Me._fldInvoiceIncludeExpenseSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceIncludeExpenseSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceIncludeExpenseSource = value
                   Me.SendPropertyChanged("fldInvoiceIncludeExpenseSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' The lower-case i in this name must stay the same in the field, the property and the
       ''' event string.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceDiscountDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldinvoiceDiscountDescSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldinvoiceDiscountDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldinvoiceDiscountDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldinvoiceDiscountDescSource = value
                   ' The event carries the lower-case i spelling, while
                   ' fldInvoiceDefaultDiscountDesc, the text it sits beside, uses a capital I.
                   Me.SendPropertyChanged("fldinvoiceDiscountDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrevBalanceDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrevBalanceDescSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrevBalanceDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrevBalanceDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrevBalanceDescSource = value
                   Me.SendPropertyChanged("fldInvoicePrevBalanceDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePaymentDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePaymentDescSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePaymentDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePaymentDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePaymentDescSource = value
                   Me.SendPropertyChanged("fldInvoicePaymentDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBalanceDueDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceBalanceDueDescSource() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceBalanceDueDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Like the other *Source setters it accepts Nothing, which saves NULL, and any
               ' integer.
               If (Me._fldInvoiceBalanceDueDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBalanceDueDescSource = value
                   Me.SendPropertyChanged("fldInvoiceBalanceDueDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A three-state nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOrganizerLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldOrganizerLabel() As System.Nullable(Of Boolean)
           Get
               Return Me._fldOrganizerLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Writing the same flag again raises no events, while each toggle raises both.
               If (Me._fldOrganizerLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldOrganizerLabel = value
                   Me.SendPropertyChanged("fldOrganizerLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPayrollLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPayrollLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns True, False or Nothing as loaded.
               Return Me._fldPayrollLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldPayrollLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPayrollLabel = value
                   Me.SendPropertyChanged("fldPayrollLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalesTaxReturnLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSalesTaxReturnLabel() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSalesTaxReturnLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' No code here links this flag to the other label flags. Setting all of them to
               ' True takes one assignment each.
               If (Me._fldSalesTaxReturnLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSalesTaxReturnLabel = value
                   Me.SendPropertyChanged("fldSalesTaxReturnLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEstimateLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldEstimateLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldEstimateLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldEstimateLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldEstimateLabel = value
                   Me.SendPropertyChanged("fldEstimateLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPurchasingInfo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPurchasingInfo() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value; nothing is derived from it.
               Return Me._fldPurchasingInfo
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldPurchasingInfo.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPurchasingInfo = value
                   Me.SendPropertyChanged("fldPurchasingInfo")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSendDemo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSendDemo() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSendDemo
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' fldSendDemo and fldBringDemo may both be True, since neither setter checks the
               ' other.
               If (Me._fldSendDemo.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSendDemo = value
                   Me.SendPropertyChanged("fldSendDemo")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit, independent of fldSendDemo.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBringDemo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBringDemo() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldBringDemo
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldBringDemo.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBringDemo = value
                   Me.SendPropertyChanged("fldBringDemo")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNetworkServices", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldNetworkServices() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldNetworkServices
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldNetworkServices.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldNetworkServices = value
                   Me.SendPropertyChanged("fldNetworkServices")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldComputerServices", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldComputerServices() As System.Nullable(Of Boolean)
           Get
               Return Me._fldComputerServices
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Nothing, True and False round-trip as NULL, 1 and 0.
               If (Me._fldComputerServices.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldComputerServices = value
                   Me.SendPropertyChanged("fldComputerServices")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrinterServices", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPrinterServices() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldPrinterServices
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldPrinterServices.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPrinterServices = value
                   Me.SendPropertyChanged("fldPrinterServices")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the datetime range of 1753-01-01 onward, and Date.MinValue fails on
       ''' save.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldClientSince", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldClientSince() As System.Nullable(Of Date)
           Get
               Return Me._fldClientSince
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' The column keeps date and time. Assigning Date.Today stores midnight, and a later
               ' Now on the same day counts as a change.
               If (Me._fldClientSince.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldClientSince = value
                   Me.SendPropertyChanged("fldClientSince")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters of free text. No country list is checked.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCountry", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCountry() As String
           Get
               Return Me._fldCountry
           End Get
           Set(ByVal value As String)
               ' Compared ordinally, so "Canada" and "canada" count as different countries here.
               If (String.Equals(Me._fldCountry, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCountry = value
                   Me.SendPropertyChanged("fldCountry")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters, longer than the 30 allowed in the other phone columns.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIntPhone", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldIntPhone() As String
           Get
               Return Me._fldIntPhone
           End Get
           Set(ByVal value As String)
               ' All characters count toward the 50, including a leading plus sign and spaces.
               If (String.Equals(Me._fldIntPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldIntPhone = value
                   Me.SendPropertyChanged("fldIntPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Bit NOT NULL maps to a plain Boolean. A new contact starts as False and is inserted as
       ''' False unless set, and the column never holds NULL.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrent", DbType:="Bit NOT NULL", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCurrent() As Boolean
           Get
               Return Me._fldCurrent
           End Get
           Set(ByVal value As Boolean)
               ' This is a Boolean comparison with no Nothing case. Writing the same value twice
               ' raises nothing.
               If ((Me._fldCurrent = value) _
                           = False) Then
                   ' Example: False to True on a loaded row raises both events and the row is
                   ' written at save, while True to True stops before this line.
                   Me.SendPropertyChanging()
                   Me._fldCurrent = value
                   Me.SendPropertyChanged("fldCurrent")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStateBoardNumber", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldStateBoardNumber() As String
           Get
               Return Me._fldStateBoardNumber
           End Get
           Set(ByVal value As String)
               ' Text, so a number written with separators keeps them exactly.
               If (String.Equals(Me._fldStateBoardNumber, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldStateBoardNumber = value
                   Me.SendPropertyChanged("fldStateBoardNumber")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEDDNumber", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldEDDNumber() As String
           Get
               ' Returns the stored text; it is not validated on read.
               Return Me._fldEDDNumber
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldEDDNumber, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldEDDNumber = value
                   Me.SendPropertyChanged("fldEDDNumber")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalutation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSalutation() As String
           Get
               Return Me._fldSalutation
           End Get
           Set(ByVal value As String)
               ' The salutation is not built from fldFirstName or fldLastName, and changing either
               ' name leaves this text as it was.
               If (String.Equals(Me._fldSalutation, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSalutation = value
                   Me.SendPropertyChanged("fldSalutation")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters. fldPrintAs allows 60.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFormalName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldFormalName() As String
           Get
               Return Me._fldFormalName
           End Get
           Set(ByVal value As String)
               ' fldFormalName and fldPrintAs are independent, and neither is derived from
               ' fldCompanyName or the person's names here.
               If (String.Equals(Me._fldFormalName, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldFormalName = value
                   Me.SendPropertyChanged("fldFormalName")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit; Nothing is distinct from False.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAccountingLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAccountingLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns True, False or Nothing.
               Return Me._fldAccountingLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldAccountingLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAccountingLabel = value
                   Me.SendPropertyChanged("fldAccountingLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTaxLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldTaxLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns True, False or Nothing.
               Return Me._fldTaxLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldTaxLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldTaxLabel = value
                   Me.SendPropertyChanged("fldTaxLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPersonalLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPersonalLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns True, False or Nothing.
               Return Me._fldPersonalLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldPersonalLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPersonalLabel = value
                   Me.SendPropertyChanged("fldPersonalLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMarketingLabel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldMarketingLabel() As System.Nullable(Of Boolean)
           Get
               ' Returns True, False or Nothing.
               Return Me._fldMarketingLabel
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldMarketingLabel.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldMarketingLabel = value
                   Me.SendPropertyChanged("fldMarketingLabel")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD1Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD1Label() As System.Nullable(Of Boolean)
           Get
               Return Me._fldUD1Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' fldUD1Label through fldUD8Label follow the same pattern: one nullable flag each,
               ' with no shared state.
               If (Me._fldUD1Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD1Label = value
                   Me.SendPropertyChanged("fldUD1Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD2Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD2Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD2Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD2Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD2Label = value
                   Me.SendPropertyChanged("fldUD2Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD3Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD3Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD3Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD3Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD3Label = value
                   Me.SendPropertyChanged("fldUD3Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD4Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD4Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD4Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD4Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD4Label = value
                   Me.SendPropertyChanged("fldUD4Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit. This class does not apply it to any amount.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactSuppressPennies", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactSuppressPennies() As System.Nullable(Of Boolean)
           Get
               Return Me._fldContactSuppressPennies
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Changing this flag raises events for this property only. Money columns such as
               ' fldTaxPrepFee keep all their stored decimals regardless.
               If (Me._fldContactSuppressPennies.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactSuppressPennies = value
                   Me.SendPropertyChanged("fldContactSuppressPennies")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column, fldInvoiceUseLetterheadGraphicSource and fldInvoiceUseLetterheadGraphic are
       ''' stored independently. Setting one leaves the others unchanged.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseLetterheadGraphic", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultUseLetterheadGraphic() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseLetterheadGraphic
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Assigning this default leaves fldInvoiceUseLetterheadGraphic untouched, so code
               ' that wants both set must assign both.
               If (Me._fldInvoiceDefaultUseLetterheadGraphic.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseLetterheadGraphic = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseLetterheadGraphic")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseLetterheadGraphicSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceUseLetterheadGraphicSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceUseLetterheadGraphicSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceUseLetterheadGraphicSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseLetterheadGraphicSource = value
                   Me.SendPropertyChanged("fldInvoiceUseLetterheadGraphicSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This differs from fldInvoiceDefaultUseLetterheadGraphic only by the missing "Default".
       ''' It is a separate column.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseLetterheadGraphic", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceUseLetterheadGraphic() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceUseLetterheadGraphic
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' This has its own change test, separate from the Default variant, and raises
               ' events under its own name.
               If (Me._fldInvoiceUseLetterheadGraphic.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseLetterheadGraphic = value
                   Me.SendPropertyChanged("fldInvoiceUseLetterheadGraphic")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Only 20 characters fit, against 50 for the other invoice description columns.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceDefaultZeroAmountDesc", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldinvoiceDefaultZeroAmountDesc() As String
           Get
               Return Me._fldinvoiceDefaultZeroAmountDesc
           End Get
           Set(ByVal value As String)
               ' Example: "No charge" at nine characters fits, while a 21-character text passes
               ' this test, fires the events and then fails at save.
               If (String.Equals(Me._fldinvoiceDefaultZeroAmountDesc, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldinvoiceDefaultZeroAmountDesc = value
                   Me.SendPropertyChanged("fldinvoiceDefaultZeroAmountDesc")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceZeroAmountDescSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceZeroAmountDescSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceZeroAmountDescSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceZeroAmountDescSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceZeroAmountDescSource = value
                   Me.SendPropertyChanged("fldInvoiceZeroAmountDescSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRelationshipTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldRelationshipTypeID() As System.Nullable(Of Integer)
           Get
               Return Me._fldRelationshipTypeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Unrelated to the tblRelationships set: changing this number neither adds nor
               ' removes items there.
               If (Me._fldRelationshipTypeID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldRelationshipTypeID = value
                   Me.SendPropertyChanged("fldRelationshipTypeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' An Int, wider than the SmallInt fldInvoiceDefaultType; both columns are kept.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTypeNew", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultTypeNew() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultTypeNew
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Assigning here leaves fldInvoiceDefaultType as it was; the two columns change
               ' only through separate assignments.
               If (Me._fldInvoiceDefaultTypeNew.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTypeNew = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTypeNew")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no range check.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultLevelofDetail", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultLevelofDetail() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultLevelofDetail
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Negative numbers and 0 are stored as given; only equality with the stored value
               ' stops the setter.
               If (Me._fldInvoiceDefaultLevelofDetail.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultLevelofDetail = value
                   Me.SendPropertyChanged("fldInvoiceDefaultLevelofDetail")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintHours", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrintHours() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldInvoiceDefaultPrintHours
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoiceDefaultPrintHours.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintHours = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintHours")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintRates", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrintRates() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintRates
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' The hours and rates flags are separate, so either may be True alone.
               If (Me._fldInvoiceDefaultPrintRates.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintRates = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintRates")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintHoursSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintHoursSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintHoursSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintHoursSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintHoursSource = value
                   Me.SendPropertyChanged("fldInvoicePrintHoursSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintRatesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintRatesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintRatesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintRatesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintRatesSource = value
                   Me.SendPropertyChanged("fldInvoicePrintRatesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintColumnsSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintColumnsSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintColumnsSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintColumnsSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintColumnsSource = value
                   Me.SendPropertyChanged("fldInvoicePrintColumnsSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintColumns", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultPrintColumns() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintColumns
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' This Bit sits next to fldInvoicePrintColumnsSource in name only; the two setters
               ' share no state.
               If (Me._fldInvoiceDefaultPrintColumns.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintColumns = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintColumns")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX). This is a separate text column, not built from the address line fields.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingAddress", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceBillingAddress() As String
           Get
               ' Returns the stored text with whatever line breaks it holds. Callers splitting it
               ' into lines must handle CR LF and LF alike.
               Return Me._fldInvoiceBillingAddress
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldInvoiceBillingAddress, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBillingAddress = value
                   Me.SendPropertyChanged("fldInvoiceBillingAddress")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBillingAddressSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceBillingAddressSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceBillingAddressSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceBillingAddressSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBillingAddressSource = value
                   Me.SendPropertyChanged("fldInvoiceBillingAddressSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTotalLineDescExpSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceTotalLineDescExpSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceTotalLineDescExpSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceTotalLineDescExpSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceTotalLineDescExpSource = value
                   Me.SendPropertyChanged("fldInvoiceTotalLineDescExpSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTotalLineDescExp", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultTotalLineDescExp() As String
           Get
               Return Me._fldInvoiceDefaultTotalLineDescExp
           End Get
           Set(ByVal value As String)
               ' Independent of fldInvoiceDefaultTotalLineDesc, so the same text may be stored in
               ' both.
               If (String.Equals(Me._fldInvoiceDefaultTotalLineDescExp, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTotalLineDescExp = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTotalLineDescExp")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultLongWorkCodes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultLongWorkCodes() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldInvoiceDefaultLongWorkCodes
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoiceDefaultLongWorkCodes.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultLongWorkCodes = value
                   Me.SendPropertyChanged("fldInvoiceDefaultLongWorkCodes")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceLongWorkCodesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceLongWorkCodesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceLongWorkCodesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceLongWorkCodesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceLongWorkCodesSource = value
                   Me.SendPropertyChanged("fldInvoiceLongWorkCodesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is separate from fldBillingRateTierID. Neither is copied to the other here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingTierID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBillingTierID() As System.Nullable(Of Integer)
           Get
               Return Me._fldBillingTierID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Changing this tier does not update fldBillingRateTierID, and assigning that one
               ' does not update this.
               If (Me._fldBillingTierID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBillingTierID = value
                   Me.SendPropertyChanged("fldBillingTierID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters. The same limit applies to fldCustom2 through fldCustom5.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom1", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustom1() As String
           Get
               Return Me._fldCustom1
           End Get
           Set(ByVal value As String)
               ' Ordinal, case-sensitive comparison as in the other string setters; the custom
               ' columns share no logic with each other.
               If (String.Equals(Me._fldCustom1, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom1 = value
                   Me.SendPropertyChanged("fldCustom1")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom2", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustom2() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldCustom2
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldCustom2, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom2 = value
                   Me.SendPropertyChanged("fldCustom2")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustom3() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldCustom3
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldCustom3, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom3 = value
                   Me.SendPropertyChanged("fldCustom3")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom4", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustom4() As String
           Get
               Return Me._fldCustom4
           End Get
           Set(ByVal value As String)
               ' fldCustom5 lies much further down the class but follows the same 50-character
               ' pattern.
               If (String.Equals(Me._fldCustom4, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom4 = value
                   Me.SendPropertyChanged("fldCustom4")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This class applies no filter on this flag. Queries return archived rows unless they test
       ''' it.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsArchived", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property IsArchived() As System.Nullable(Of Boolean)
           Get
               Return Me._IsArchived
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Setting True leads only to an UPDATE of the row at SubmitChanges. The row stays
               ' in the table and plain queries still match it.
               If (Me._IsArchived.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._IsArchived = value
                   Me.SendPropertyChanged("IsArchived")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a stored flag. Rows with True are still returned by queries that do not test it,
       ''' and setting it issues an UPDATE, not a DELETE.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDeleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property IsDeleted() As System.Nullable(Of Boolean)
           Get
               Return Me._IsDeleted
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Setting this back to False or Nothing is an ordinary change and is saved the same
               ' way.
               If (Me._IsDeleted.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._IsDeleted = value
                   Me.SendPropertyChanged("IsDeleted")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a stored column, separate from the DataContext's own change tracking. Setting it
       ''' is itself a change that gets written, and nothing in this class resets it after a save.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property IsDirty() As System.Nullable(Of Boolean)
           Get
               Return Me._IsDirty
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Writing True here on a loaded row is itself a change the tracker sees, so the row
               ' is updated at save even if no other column moved.
               If (Me._IsDirty.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._IsDirty = value
                   Me.SendPropertyChanged("IsDirty")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a stored flag. LINQ to SQL decides between insert and update from InsertOnSubmit
       ''' or attachment, not from this value.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNew", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property IsNew() As System.Nullable(Of Boolean)
           Get
               Return Me._IsNew
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' An inserted contact keeps whatever this flag was given, and nothing in this class
               ' clears it after SubmitChanges.
               If (Me._IsNew.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._IsNew = value
                   Me.SendPropertyChanged("IsNew")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit; this class checks it nowhere.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsPrivate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property IsPrivate() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored flag; reading it has no effect on what other properties
               ' return.
               Return Me._IsPrivate
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._IsPrivate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._IsPrivate = value
                   Me.SendPropertyChanged("IsPrivate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int that is not the key, not IsDbGenerated and not checked for uniqueness
       ''' here. The key is fldContactID.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UniqueID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property UniqueID() As System.Nullable(Of Integer)
           Get
               Return Me._UniqueID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Two contacts may hold the same UniqueID, because this setter compares only with
               ' this contact's own value.
               If (Me._UniqueID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._UniqueID = value
                   Me.SendPropertyChanged("UniqueID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSyncEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSyncEmployeeID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldSyncEmployeeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldSyncEmployeeID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSyncEmployeeID = value
                   Me.SendPropertyChanged("fldSyncEmployeeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, separate from fldBillingTierID.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateTierID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBillingRateTierID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing, separate from fldBillingTierID.
               Return Me._fldBillingRateTierID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldBillingRateTierID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBillingRateTierID = value
                   Me.SendPropertyChanged("fldBillingRateTierID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int. Nothing here ties it to fldLateChargeInterestRate or
       ''' fldLateChargeFlatFee.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeType", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeType() As System.Nullable(Of Integer)
           Get
               Return Me._fldLateChargeType
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Changing the type leaves both fldLateChargeInterestRate and fldLateChargeFlatFee
               ' as they were, so values saved under the other type remain.
               If (Me._fldLateChargeType.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeType = value
                   Me.SendPropertyChanged("fldLateChargeType")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Float maps to Double, binary floating point. A rate like 0.1 is held as the nearest
       ''' binary value, not exactly.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeInterestRate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeInterestRate() As System.Nullable(Of Double)
           Get
               ' Returns a Double. Display formatting such as ToString("P") shows a rounded form,
               ' while the field keeps the nearest binary value.
               Return Me._fldLateChargeInterestRate
           End Get
           Set(ByVal value As System.Nullable(Of Double))
               ' Doubles are compared exactly. 0.1 + 0.2 is 0.30000000000000004, so writing a
               ' computed 0.1 + 0.2 over a stored 0.3 raises change events.
               If (Me._fldLateChargeInterestRate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeInterestRate = value
                   Me.SendPropertyChanged("fldLateChargeInterestRate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Money with four decimal places; more places do not survive a round trip.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeFlatFee", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeFlatFee() As System.Nullable(Of Decimal)
           Get
               ' Nothing means no flat fee is recorded, while 0 is a recorded zero fee and is
               ' saved as 0.
               Return Me._fldLateChargeFlatFee
           End Get
           Set(ByVal value As System.Nullable(Of Decimal))
               If (Me._fldLateChargeFlatFee.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeFlatFee = value
                   Me.SendPropertyChanged("fldLateChargeFlatFee")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeEnable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeEnable() As System.Nullable(Of Boolean)
           Get
               Return Me._fldLateChargeEnable
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Three states: as far as this class is concerned, Nothing is neither enabled nor
               ' disabled.
               If (Me._fldLateChargeEnable.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeEnable = value
                   Me.SendPropertyChanged("fldLateChargeEnable")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeEnableSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeEnableSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldLateChargeEnableSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldLateChargeEnableSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeEnableSource = value
                   Me.SendPropertyChanged("fldLateChargeEnableSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeTypeSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeTypeSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldLateChargeTypeSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldLateChargeTypeSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeTypeSource = value
                   Me.SendPropertyChanged("fldLateChargeTypeSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeDescription() As String
           Get
               Return Me._fldLateChargeDescription
           End Get
           Set(ByVal value As String)
               ' A 51-character description passes this test and is refused only at save.
               If (String.Equals(Me._fldLateChargeDescription, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeDescription = value
                   Me.SendPropertyChanged("fldLateChargeDescription")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeDescriptionSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldLateChargeDescriptionSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldLateChargeDescriptionSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldLateChargeDescriptionSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeDescriptionSource = value
                   Me.SendPropertyChanged("fldLateChargeDescriptionSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultToBeEmailed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultToBeEmailed() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultToBeEmailed
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Separate from fldInvoiceDefaultToBePrinted, so both flags may be True at once.
               If (Me._fldInvoiceDefaultToBeEmailed.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultToBeEmailed = value
                   Me.SendPropertyChanged("fldInvoiceDefaultToBeEmailed")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no range check.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultEmailFormat", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultEmailFormat() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultEmailFormat
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Any integer is stored, and this class attaches no meaning to the values.
               If (Me._fldInvoiceDefaultEmailFormat.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultEmailFormat = value
                   Me.SendPropertyChanged("fldInvoiceDefaultEmailFormat")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultEmailSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultEmailSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceDefaultEmailSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceDefaultEmailSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultEmailSource = value
                   Me.SendPropertyChanged("fldInvoiceDefaultEmailSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintTimeCardNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintTimeCardNotes() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldInvoicePrintTimeCardNotes
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoicePrintTimeCardNotes.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintTimeCardNotes = value
                   Me.SendPropertyChanged("fldInvoicePrintTimeCardNotes")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintTimeCardNotesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintTimeCardNotesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintTimeCardNotesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintTimeCardNotesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintTimeCardNotesSource = value
                   Me.SendPropertyChanged("fldInvoicePrintTimeCardNotesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceInlineExpenses", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceInlineExpenses() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceInlineExpenses
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Independent of fldInvoiceDefaultIncludeExpense, so the two expense flags can
               ' disagree.
               If (Me._fldInvoiceInlineExpenses.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceInlineExpenses = value
                   Me.SendPropertyChanged("fldInvoiceInlineExpenses")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceInlineExpensesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceInlineExpensesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceInlineExpensesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceInlineExpensesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceInlineExpensesSource = value
                   Me.SendPropertyChanged("fldInvoiceInlineExpensesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintWorkCodesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintWorkCodesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintWorkCodesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintWorkCodesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintWorkCodesSource = value
                   Me.SendPropertyChanged("fldInvoicePrintWorkCodesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintWorkCodes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintWorkCodes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoicePrintWorkCodes
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Paired by name with fldInvoicePrintWorkCodesSource, which is declared first.
               ' Declaration order has no effect on mapping.
               If (Me._fldInvoicePrintWorkCodes.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintWorkCodes = value
                   Me.SendPropertyChanged("fldInvoicePrintWorkCodes")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD5Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD5Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD5Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD5Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD5Label = value
                   Me.SendPropertyChanged("fldUD5Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD6Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD6Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD6Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD6Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD6Label = value
                   Me.SendPropertyChanged("fldUD6Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD7Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD7Label() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldUD7Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldUD7Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD7Label = value
                   Me.SendPropertyChanged("fldUD7Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD8Label", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldUD8Label() As System.Nullable(Of Boolean)
           Get
               Return Me._fldUD8Label
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Last of the eight UD flags; like the others it is compared only with its own
               ' value.
               If (Me._fldUD8Label.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldUD8Label = value
                   Me.SendPropertyChanged("fldUD8Label")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMainPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldMainPhone() As String
           Get
               Return Me._fldMainPhone
           End Get
           Set(ByVal value As String)
               ' Same 30-unit pattern as the other phones; the extension is held separately in
               ' fldMainExtension.
               If (String.Equals(Me._fldMainPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldMainPhone = value
                   Me.SendPropertyChanged("fldMainPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Ten characters, twice the limit of fldWorkExtension.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMainExtension", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldMainExtension() As String
           Get
               Return Me._fldMainExtension
           End Get
           Set(ByVal value As String)
               ' Example: "123456" fails fldWorkExtension's five characters but fits here in ten.
               If (String.Equals(Me._fldMainExtension, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldMainExtension = value
                   Me.SendPropertyChanged("fldMainExtension")
               End If
           End Set
       End Property

       ''' <summary>
       ''' No association uses this column. The document link compares fldDocumentCompanyID with
       ''' fldContactID, not with this value.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCompanyID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number; tblDocuments is not filtered by it.
               Return Me._fldCompanyID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldCompanyID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCompanyID = value
                   Me.SendPropertyChanged("fldCompanyID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 60 characters, the same limit as fldCompanyName.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrintAs", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPrintAs() As String
           Get
               Return Me._fldPrintAs
           End Get
           Set(ByVal value As String)
               ' Independent of fldCompanyName; a 60-character company name copied here fits
               ' exactly.
               If (String.Equals(Me._fldPrintAs, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPrintAs = value
                   Me.SendPropertyChanged("fldPrintAs")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAmounts", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintAmounts() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldInvoicePrintAmounts
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldInvoicePrintAmounts.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintAmounts = value
                   Me.SendPropertyChanged("fldInvoicePrintAmounts")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAmountsSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoicePrintAmountsSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoicePrintAmountsSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoicePrintAmountsSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintAmountsSource = value
                   Me.SendPropertyChanged("fldInvoicePrintAmountsSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingManagerID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBillingManagerID() As System.Nullable(Of Integer)
           Get
               Return Me._fldBillingManagerID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' fldBillingManagerID may equal fldOwnerID or fldEmployeeID, since nothing here
               ' compares them.
               If (Me._fldBillingManagerID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBillingManagerID = value
                   Me.SendPropertyChanged("fldBillingManagerID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' 50 characters, five more than fldAddressLine1 and fldAddressLine2.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAddressLine3() As String
           Get
               Return Me._fldAddressLine3
           End Get
           Set(ByVal value As String)
               ' The third line allows 50 code units, so text moved down from a 45-unit line fits.
               If (String.Equals(Me._fldAddressLine3, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine3 = value
                   Me.SendPropertyChanged("fldAddressLine3")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, separate from fldGrade.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStudentGradeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldStudentGradeID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldStudentGradeID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldStudentGradeID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldStudentGradeID = value
                   Me.SendPropertyChanged("fldStudentGradeID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int. It is not used by the tblRelationships association, which joins on
       ''' fldContactID.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRelationshipID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldRelationshipID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number; reading it loads no relationship rows.
               Return Me._fldRelationshipID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldRelationshipID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldRelationshipID = value
                   Me.SendPropertyChanged("fldRelationshipID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is text of up to 50 characters, not an ID. Nothing links it to another contact.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGuarantor", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGuarantor() As String
           Get
               Return Me._fldGuarantor
           End Get
           Set(ByVal value As String)
               ' Compared as text, so the same guarantor written with different spacing counts as
               ' a change.
               If (String.Equals(Me._fldGuarantor, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGuarantor = value
                   Me.SendPropertyChanged("fldGuarantor")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, separate from fldStudentGradeID.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGrade", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGrade() As System.Nullable(Of Integer)
           Get
               Return Me._fldGrade
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Whole numbers only, and this value may disagree with fldStudentGradeID.
               If (Me._fldGrade.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGrade = value
                   Me.SendPropertyChanged("fldGrade")
               End If
           End Set
       End Property

       ''' <summary>
       ''' SmallInt maps to Short, with a range of -32768 to 32767.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGender", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGender() As System.Nullable(Of Short)
           Get
               Return Me._fldGender
           End Get
           Set(ByVal value As System.Nullable(Of Short))
               ' Example: 1 replacing Nothing raises both events; the class gives the numbers no
               ' meaning.
               If (Me._fldGender.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGender = value
                   Me.SendPropertyChanged("fldGender")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A stored SmallInt, not computed from fldDOB. Its maximum is 32767.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAge", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAge() As System.Nullable(Of Short)
           Get
               Return Me._fldAge
           End Get
           Set(ByVal value As System.Nullable(Of Short))
               ' Example: 130 fits easily in SmallInt, and this setter does not reject a negative
               ' value such as -1.
               If (Me._fldAge.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAge = value
                   Me.SendPropertyChanged("fldAge")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 32 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBListID", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldQBListID() As String
           Get
               Return Me._fldQBListID
           End Get
           Set(ByVal value As String)
               ' Thirty-two code units at most; a longer identifier passes here and fails at save.
               If (String.Equals(Me._fldQBListID, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldQBListID = value
                   Me.SendPropertyChanged("fldQBListID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is text of up to 16 characters, compared as a string by the setter, so "0010" and
       ''' "10" differ.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBEditSequence", DbType:="NVarChar(16)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldQBEditSequence() As String
           Get
               Return Me._fldQBEditSequence
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldQBEditSequence, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldQBEditSequence = value
                   ' The event fires for the sequence text only; fldQBDirty is not set or cleared
                   ' by this change.
                   Me.SendPropertyChanged("fldQBEditSequence")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit, separate from IsDirty.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldQBDirty() As System.Nullable(Of Boolean)
           Get
               Return Me._fldQBDirty
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Setting this flag does not touch IsDirty, and a save does not reset it.
               If (Me._fldQBDirty.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldQBDirty = value
                   Me.SendPropertyChanged("fldQBDirty")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX).
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldQBErrorDescription() As String
           Get
               Return Me._fldQBErrorDescription
           End Get
           Set(ByVal value As String)
               ' Compared ordinally like other text, so a long message assigned again unchanged
               ' raises nothing.
               If (String.Equals(Me._fldQBErrorDescription, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldQBErrorDescription = value
                   Me.SendPropertyChanged("fldQBErrorDescription")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Real maps to Single, with about seven significant digits. 8.1 held as Single reads
       ''' 8.1000003814697266 once widened to Double.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalesTaxPercentage", DbType:="Real", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSalesTaxPercentage() As System.Nullable(Of Single)
           Get
               Return Me._fldSalesTaxPercentage
           End Get
           Set(ByVal value As System.Nullable(Of Single))
               ' The comparison is between Single values, so a Double assigned here is narrowed
               ' first. Two Doubles that differ only beyond Single precision raise no events.
               If (Me._fldSalesTaxPercentage.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSalesTaxPercentage = value
                   ' Listeners reading the property after this event get the Single as it was
                   ' narrowed, not the Double the caller may have started from.
                   Me.SendPropertyChanged("fldSalesTaxPercentage")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Money keeps four decimal places and holds about ±922 trillion.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBeginningBalance", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBeginningBalance() As System.Nullable(Of Decimal)
           Get
               Return Me._fldBeginningBalance
           End Get
           Set(ByVal value As System.Nullable(Of Decimal))
               ' A negative balance such as -250.75 passes this test and is stored; only equality
               ' with the stored value stops it.
               If (Me._fldBeginningBalance.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBeginningBalance = value
                   Me.SendPropertyChanged("fldBeginningBalance")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters. The setter does not limit this to one character.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactMiddleInitial", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactMiddleInitial() As String
           Get
               Return Me._fldContactMiddleInitial
           End Get
           Set(ByVal value As String)
               ' Example: "Q." is two units and is stored, but so is a full middle name, since
               ' only the 50-unit column limit applies.
               If (String.Equals(Me._fldContactMiddleInitial, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactMiddleInitial = value
                   Me.SendPropertyChanged("fldContactMiddleInitial")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only, from -2,147,483,648 to 2,147,483,647. A fraction cannot be stored.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactIncome", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactIncome() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactIncome
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Example: 2,147,483,647 fits, while 2,147,483,648 cannot even be assigned, because
               ' converting it to Integer throws OverflowException.
               If (Me._fldContactIncome.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactIncome = value
                   Me.SendPropertyChanged("fldContactIncome")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactEmployer", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactEmployer() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactEmployer
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactEmployer, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactEmployer = value
                   Me.SendPropertyChanged("fldContactEmployer")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactWorkAddress", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactWorkAddress() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactWorkAddress
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactWorkAddress, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactWorkAddress = value
                   Me.SendPropertyChanged("fldContactWorkAddress")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactWorkSuite", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactWorkSuite() As String
           Get
               Return Me._fldContactWorkSuite
           End Get
           Set(ByVal value As String)
               ' Suite text is separate from fldContactWorkAddress; neither setter reads the
               ' other.
               If (String.Equals(Me._fldContactWorkSuite, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactWorkSuite = value
                   Me.SendPropertyChanged("fldContactWorkSuite")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactWorkCity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactWorkCity() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactWorkCity
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactWorkCity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactWorkCity = value
                   Me.SendPropertyChanged("fldContactWorkCity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactWorkStateID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactWorkStateID() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactWorkStateID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' A nullable Int like fldState, not converted to or from any text column.
               If (Me._fldContactWorkStateID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactWorkStateID = value
                   Me.SendPropertyChanged("fldContactWorkStateID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is stored as a number, so leading zeros and separators are not kept: 02134 reads
       ''' back as 2134.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactWorkZipCode", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactWorkZipCode() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactWorkZipCode
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Example: 2134 assigned over a stored 2134 raises nothing. Once stored, a value
               ' first typed with a leading zero cannot be told apart from one without.
               If (Me._fldContactWorkZipCode.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactWorkZipCode = value
                   Me.SendPropertyChanged("fldContactWorkZipCode")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankName() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankName
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankName, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankName = value
                   Me.SendPropertyChanged("fldContactBankName")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankAddress", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankAddress() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankAddress
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankAddress, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankAddress = value
                   Me.SendPropertyChanged("fldContactBankAddress")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankBranch", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankBranch() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankBranch
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankBranch, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankBranch = value
                   Me.SendPropertyChanged("fldContactBankBranch")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankCity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankCity() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankCity
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankCity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankCity = value
                   Me.SendPropertyChanged("fldContactBankCity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankStateID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankStateID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldContactBankStateID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldContactBankStateID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankStateID = value
                   Me.SendPropertyChanged("fldContactBankStateID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This is a number like fldContactWorkZipCode, so a leading zero does not survive: 07030
       ''' reads back as 7030.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankZipCode", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankZipCode() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactBankZipCode
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' A nine-digit code written as one number fits the Int range, but any leading zero
               ' is lost, as with the five-digit form.
               If (Me._fldContactBankZipCode.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankZipCode = value
                   Me.SendPropertyChanged("fldContactBankZipCode")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankPhone() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankPhone
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankPhone, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankPhone = value
                   Me.SendPropertyChanged("fldContactBankPhone")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters, far more than fldWorkExtension allows.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankExt", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankExt() As String
           Get
               Return Me._fldContactBankExt
           End Get
           Set(ByVal value As String)
               ' Fifty units leave room for an extension with words in it; the setter does not
               ' check for digits.
               If (String.Equals(Me._fldContactBankExt, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankExt = value
                   Me.SendPropertyChanged("fldContactBankExt")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 30 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactBankFax", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactBankFax() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactBankFax
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactBankFax, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactBankFax = value
                   Me.SendPropertyChanged("fldContactBankFax")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only, within the Int range.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactLiquidAssets", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactLiquidAssets() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactLiquidAssets
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Example: 2,500,000 fits, while amounts above 2,147,483,647 or amounts with cents
               ' cannot be held.
               If (Me._fldContactLiquidAssets.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactLiquidAssets = value
                   Me.SendPropertyChanged("fldContactLiquidAssets")
               End If
           End Set
       End Property

       ''' <summary>
       ''' An Int, so negative values down to -2,147,483,648 are allowed.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactNetWorth", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactNetWorth() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactNetWorth
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Negative values pass the test and are stored; only equality with the stored value
               ' stops the setter.
               If (Me._fldContactNetWorth.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactNetWorth = value
                   Me.SendPropertyChanged("fldContactNetWorth")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only; a value like 22.5 cannot be held.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactTaxBracket", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactTaxBracket() As System.Nullable(Of Integer)
           Get
               ' Returns the stored whole number or Nothing.
               Return Me._fldContactTaxBracket
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldContactTaxBracket.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactTaxBracket = value
                   Me.SendPropertyChanged("fldContactTaxBracket")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only. This is not computed from fldContactIncome and
       ''' fldContactSpouseIncome.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactJointIncome", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactJointIncome() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactJointIncome
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Changing this does not update fldContactIncome or fldContactSpouseIncome, and
               ' assigning those does not update this.
               If (Me._fldContactJointIncome.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactJointIncome = value
                   Me.SendPropertyChanged("fldContactJointIncome")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactExperience", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactExperience() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactExperience
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactExperience, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactExperience = value
                   Me.SendPropertyChanged("fldContactExperience")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactSpouseIncome", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactSpouseIncome() As System.Nullable(Of Integer)
           Get
               ' Returns the stored whole number or Nothing.
               Return Me._fldContactSpouseIncome
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldContactSpouseIncome.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactSpouseIncome = value
                   Me.SendPropertyChanged("fldContactSpouseIncome")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactSpouseTaxBracket", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactSpouseTaxBracket() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactSpouseTaxBracket
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Independent of fldContactTaxBracket, so the two may differ.
               If (Me._fldContactSpouseTaxBracket.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactSpouseTaxBracket = value
                   Me.SendPropertyChanged("fldContactSpouseTaxBracket")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactObjective", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactObjective() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldContactObjective
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldContactObjective, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactObjective = value
                   Me.SendPropertyChanged("fldContactObjective")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Whole numbers only, with a maximum of 2,147,483,647.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactLifeInsurance", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactLifeInsurance() As System.Nullable(Of Integer)
           Get
               Return Me._fldContactLifeInsurance
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Example: 1,000,000 fits, while 3,000,000,000 exceeds Int and cannot be assigned.
               If (Me._fldContactLifeInsurance.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactLifeInsurance = value
                   Me.SendPropertyChanged("fldContactLifeInsurance")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactLivingTrust", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldContactLivingTrust() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldContactLivingTrust
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldContactLivingTrust.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldContactLivingTrust = value
                   Me.SendPropertyChanged("fldContactLivingTrust")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDriverLicense", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDriverLicense() As String
           Get
               Return Me._fldDriverLicense
           End Get
           Set(ByVal value As String)
               ' Compared as text, so the same licence number with and without separators counts
               ' as a change.
               If (String.Equals(Me._fldDriverLicense, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDriverLicense = value
                   Me.SendPropertyChanged("fldDriverLicense")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the datetime range of 1753-01-01 onward.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDriverLicenseIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDriverLicenseIssueDate() As System.Nullable(Of Date)
           Get
               Return Me._fldDriverLicenseIssueDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' Example: the same date at 14:30 counts as a change against that date at midnight,
               ' because Date equality includes the time.
               If (Me._fldDriverLicenseIssueDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDriverLicenseIssueDate = value
                   Me.SendPropertyChanged("fldDriverLicenseIssueDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Nothing here checks that this date comes after fldDriverLicenseIssueDate.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDriverLicenseExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDriverLicenseExpDate() As System.Nullable(Of Date)
           Get
               ' Returns Nothing when no expiry is recorded, so a comparison with Now must handle
               ' Nothing first.
               Return Me._fldDriverLicenseExpDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldDriverLicenseExpDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDriverLicenseExpDate = value
                   Me.SendPropertyChanged("fldDriverLicenseExpDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDriverLicenseIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldDriverLicenseIssuingEntity() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldDriverLicenseIssuingEntity
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldDriverLicenseIssuingEntity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldDriverLicenseIssuingEntity = value
                   Me.SendPropertyChanged("fldDriverLicenseIssuingEntity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPassport", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPassport() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldPassport
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldPassport, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPassport = value
                   Me.SendPropertyChanged("fldPassport")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the datetime range of 1753-01-01 onward.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPassportIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPassportIssueDate() As System.Nullable(Of Date)
           Get
               ' Returns Nothing when no issue date is recorded.
               Return Me._fldPassportIssueDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldPassportIssueDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPassportIssueDate = value
                   Me.SendPropertyChanged("fldPassportIssueDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Nothing here checks that this date comes after the issue date.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPassportExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPassportExpDate() As System.Nullable(Of Date)
           Get
               ' Returns Nothing when no expiry is recorded, as for the licence expiry.
               Return Me._fldPassportExpDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldPassportExpDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPassportExpDate = value
                   Me.SendPropertyChanged("fldPassportExpDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPassportIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPassportIssuingEntity() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldPassportIssuingEntity
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldPassportIssuingEntity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPassportIssuingEntity = value
                   Me.SendPropertyChanged("fldPassportIssuingEntity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGreenCard", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGreenCard() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldGreenCard
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldGreenCard, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGreenCard = value
                   Me.SendPropertyChanged("fldGreenCard")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column has the datetime range of 1753-01-01 onward.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGreenCardIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGreenCardIssueDate() As System.Nullable(Of Date)
           Get
               ' Returns Nothing when no issue date is recorded.
               Return Me._fldGreenCardIssueDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldGreenCardIssueDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGreenCardIssueDate = value
                   Me.SendPropertyChanged("fldGreenCardIssueDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column is not checked against fldGreenCardIssueDate.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGreenCardExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGreenCardExpDate() As System.Nullable(Of Date)
           Get
               ' Returns Nothing when no expiry is recorded.
               Return Me._fldGreenCardExpDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._fldGreenCardExpDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGreenCardExpDate = value
                   Me.SendPropertyChanged("fldGreenCardExpDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGreenCardIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldGreenCardIssuingEntity() As String
           Get
               Return Me._fldGreenCardIssuingEntity
           End Get
           Set(ByVal value As String)
               ' The licence, passport and green-card groups of number, issue date, expiry and
               ' issuer are stored with no links between them.
               If (String.Equals(Me._fldGreenCardIssuingEntity, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldGreenCardIssuingEntity = value
                   Me.SendPropertyChanged("fldGreenCardIssuingEntity")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, not an association. Nothing checks that it names a contact or that the
       ''' other contact points back here.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSpouseID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSpouseID() As System.Nullable(Of Integer)
           Get
               Return Me._fldSpouseID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Setting this on one contact does not set fldSpouseID on the other. Keeping both
               ' in step takes two assignments on two tracked rows.
               If (Me._fldSpouseID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSpouseID = value
                   Me.SendPropertyChanged("fldSpouseID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOccupation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldOccupation() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldOccupation
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldOccupation, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldOccupation = value
                   Me.SendPropertyChanged("fldOccupation")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(1) maps to Nullable(Of Char), so the value is one character or Nothing.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMaritalStatus", DbType:="NVarChar(1)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldMaritalStatus() As System.Nullable(Of Char)
           Get
               ' Returns one character or Nothing; ToString on a value gives a one-character
               ' string.
               Return Me._fldMaritalStatus
           End Get
           Set(ByVal value As System.Nullable(Of Char))
               ' Char comparison is case-sensitive, so "m" replacing "M" raises change events.
               If (Me._fldMaritalStatus.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldMaritalStatus = value
                   Me.SendPropertyChanged("fldMaritalStatus")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBen1", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBen1() As System.Nullable(Of Integer)
           Get
               Return Me._fldBen1
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' fldBen1 and fldBen2 are compared separately, so either may be Nothing while the
               ' other holds a number.
               If (Me._fldBen1.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBen1 = value
                   Me.SendPropertyChanged("fldBen1")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int with no association.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBen2", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBen2() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldBen2
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldBen2.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBen2 = value
                   Me.SendPropertyChanged("fldBen2")
               End If
           End Set
       End Property

       ''' <summary>
       ''' NVarChar(MAX). This class does not write it on changes.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldAudit() As String
           Get
               Return Me._fldAudit
           End Get
           Set(ByVal value As String)
               ' A long text is compared in full on each assignment. Appending one line raises
               ' both events, and the whole text is written again at save.
               If (String.Equals(Me._fldAudit, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldAudit = value
                   Me.SendPropertyChanged("fldAudit")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHomeSchool", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldHomeSchool() As System.Nullable(Of Boolean)
           Get
               ' Returns the stored three-state value.
               Return Me._fldHomeSchool
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._fldHomeSchool.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldHomeSchool = value
                   Me.SendPropertyChanged("fldHomeSchool")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Up to 50 characters, like fldCustom1 through fldCustom4.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom5", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCustom5() As String
           Get
               ' Returns the stored text or Nothing.
               Return Me._fldCustom5
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._fldCustom5, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom5 = value
                   Me.SendPropertyChanged("fldCustom5")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalUserID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldPortalUserID() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldPortalUserID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldPortalUserID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldPortalUserID = value
                   Me.SendPropertyChanged("fldPortalUserID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' Nothing in this class stamps this column when other properties change.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldModifiedDate() As System.Nullable(Of Date)
           Get
               Return Me._fldModifiedDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' Setting this to Now before SubmitChanges is up to the caller; if no caller does,
               ' the column keeps its previous value or NULL.
               If (Me._fldModifiedDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldModifiedDate = value
                   Me.SendPropertyChanged("fldModifiedDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int that is not set by this class.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldModifiedBy() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldModifiedBy
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldModifiedBy.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldModifiedBy = value
                   Me.SendPropertyChanged("fldModifiedBy")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultIncludeExpenseNotesSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultIncludeExpenseNotesSource() As System.Nullable(Of Integer)
           Get
               ' Returns the stored number or Nothing.
               Return Me._fldInvoiceDefaultIncludeExpenseNotesSource
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldInvoiceDefaultIncludeExpenseNotesSource.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultIncludeExpenseNotesSource = value
                   Me.SendPropertyChanged("fldInvoiceDefaultIncludeExpenseNotesSource")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultIncludeExpenseNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldInvoiceDefaultIncludeExpenseNotes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultIncludeExpenseNotes
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Paired by name with the *Source property just above; neither setter reads the
               ' other.
               If (Me._fldInvoiceDefaultIncludeExpenseNotes.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultIncludeExpenseNotes = value
                   Me.SendPropertyChanged("fldInvoiceDefaultIncludeExpenseNotes")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This rowversion column is the only concurrency check on the row, because every other
       ''' column is UpdateCheck.Never. LINQ to SQL puts only this value into the WHERE clause of
       ''' an UPDATE or DELETE. If another session saved the row after it was read, no row matches
       ''' and SubmitChanges raises ChangeConflictException instead of overwriting that save.
       ''' AutoSync.Always reads the new value back after every insert and update, so the next save
       ''' compares against the current version.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)>
       Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
           Get
               ' Returns a Binary. Comparing two versions needs Equals, not Is, because the field
               ' may hold a new instance after a refresh from the database.
               Return Me._SSMA_TimeStamp
           End Get
           Set(ByVal value As System.Data.Linq.Binary)
               ' Binary is a reference type, so Object.Equals is used here. It compares the
               ' bytes, and Nothing equals only Nothing. The database produces this value.
               ' Assigning it by hand changes the version that the next update is checked
               ' against.
               If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                   Me.SendPropertyChanging()
                   Me._SSMA_TimeStamp = value
                   Me.SendPropertyChanged("SSMA_TimeStamp")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit; this class blocks nothing based on it.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreditHold", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCreditHold() As System.Nullable(Of Boolean)
           Get
               Return Me._fldCreditHold
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Stored only; changing it raises events for fldCreditHold alone.
               If (Me._fldCreditHold.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCreditHold = value
                   Me.SendPropertyChanged("fldCreditHold")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column is not IsDbGenerated, so an insert sends Nothing as an explicit NULL. A
       ''' database default for the column does not apply.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCreatedBy() As System.Nullable(Of Integer)
           Get
               ' Returns whatever the caller set, or Nothing for a contact where nobody set it.
               Return Me._fldCreatedBy
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._fldCreatedBy.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCreatedBy = value
                   Me.SendPropertyChanged("fldCreatedBy")
               End If
           End Set
       End Property

       ''' <summary>
       ''' This column is not IsDbGenerated, so a new contact inserts NULL here unless the caller
       ''' sets it.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldCreatedDate() As System.Nullable(Of Date)
           Get
               Return Me._fldCreatedDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               ' Setting this is the caller's job before SubmitChanges; the setter only stores
               ' what it is given.
               If (Me._fldCreatedDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldCreatedDate = value
                   Me.SendPropertyChanged("fldCreatedDate")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Int, not an association.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldBillingContactID() As System.Nullable(Of Integer)
           Get
               Return Me._fldBillingContactID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               ' Not tied to any EntitySet, so changing it loads nothing and adds nothing to the
               ' seven sets.
               If (Me._fldBillingContactID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldBillingContactID = value
                   Me.SendPropertyChanged("fldBillingContactID")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSyncToOutlook", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSyncToOutlook() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSyncToOutlook
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Stored only; nothing in this class reads it, so setting it changes no other
               ' property.
               If (Me._fldSyncToOutlook.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSyncToOutlook = value
                   Me.SendPropertyChanged("fldSyncToOutlook")
               End If
           End Set
       End Property

       ''' <summary>
       ''' A nullable Bit.
       ''' </summary>
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSyncToQuickBooks", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
       Public Property fldSyncToQuickBooks() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSyncToQuickBooks
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               ' Stored only, like fldSyncToOutlook; each sync flag has its own change test.
               If (Me._fldSyncToQuickBooks.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._fldSyncToQuickBooks = value
                   Me.SendPropertyChanged("fldSyncToQuickBooks")
               End If
           End Set
       End Property

	''' <summary>
	''' This set holds tblAltContact rows whose fldContactID equals this one. With deferred
	''' loading on, the set is fetched on first enumeration, not together with the contact.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblAltContact", Storage:="_tblAltContacts", ThisKey:="fldContactID", OtherKey:="fldContactID")> _
	Public Property tblAltContacts() As EntitySet(Of tblAltContact)
		Get
			' Returns the same instance on each call. When deferred loading still has to run,
			' enumerating it after the DataContext is disposed throws ObjectDisposedException.
			Return Me._tblAltContacts
		End Get
		Set
			' Assign replaces the contents of the existing set, not the reference. The detach
			' and attach callbacks run for the items, and code that holds the set sees the new
			' items.
			Me._tblAltContacts.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' Unlike most sets here, this one joins on tblDocument.fldDocumentCompanyID, not a column
	''' named fldContactID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblDocument", Storage:="_tblDocuments", ThisKey:="fldContactID", OtherKey:="fldDocumentCompanyID")> _
	Public Property tblDocuments() As EntitySet(Of tblDocument)
		Get
			' Documents reach this set when their fldDocumentCompanyID equals this fldContactID,
			' whatever fldCompanyID holds.
			Return Me._tblDocuments
		End Get
		Set
			' Assign uses the callbacks wired in the constructor, so each document that enters or
			' leaves the set has its tblContact updated.
			Me._tblDocuments.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' This set joins on tblFamilyInfo.fldContactID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblFamilyInfo", Storage:="_tblFamilyInfos", ThisKey:="fldContactID", OtherKey:="fldContactID")> _
	Public Property tblFamilyInfos() As EntitySet(Of tblFamilyInfo)
		Get
			' Returns the live set. Adding to the returned object runs attach_tblFamilyInfos.
			Return Me._tblFamilyInfos
		End Get
		Set
			' The value is handed straight to Assign; this setter does no check of its own.
			Me._tblFamilyInfos.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' This set joins on tblNote.fldContactID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblNote", Storage:="_tblNotes", ThisKey:="fldContactID", OtherKey:="fldContactID")> _
	Public Property tblNotes() As EntitySet(Of tblNote)
		Get
			' Adding a note to the returned set sets that note's tblContact to this contact
			' through the attach callback.
			Return Me._tblNotes
		End Get
		Set
			Me._tblNotes.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' This set joins on tblProject.fldProjectContactID, not a column named fldContactID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblProject", Storage:="_tblProjects", ThisKey:="fldContactID", OtherKey:="fldProjectContactID")> _
	Public Property tblProjects() As EntitySet(Of tblProject)
		Get
			' Returns projects matched on fldProjectContactID; a project whose key names another
			' contact is not in this set.
			Return Me._tblProjects
		End Get
		Set
			Me._tblProjects.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' This set joins on tblToDo.fldToDoContactID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblToDo", Storage:="_tblToDos", ThisKey:="fldContactID", OtherKey:="fldToDoContactID")> _
	Public Property tblToDos() As EntitySet(Of tblToDo)
		Get
			' Returns to-dos matched on fldToDoContactID.
			Return Me._tblToDos
		End Get
		Set
			Me._tblToDos.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' Only rows whose fldContact1 equals this contact's fldContactID are in this set. A
	''' relationship that names this contact in any other column does not appear here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblRelationship", Storage:="_tblRelationships", ThisKey:="fldContactID", OtherKey:="fldContact1")> _
	Public Property tblRelationships() As EntitySet(Of tblRelationship)
		Get
			' Returns only relationships in which this contact is fldContact1.
			Return Me._tblRelationships
		End Get
		Set
			' Assigning a set here attaches each item through tblContact, so each one ends up
			' linked on the fldContact1 side.
			Me._tblRelationships.Assign(Value)
		End Set
	End Property

	''' <summary>
	''' Every PropertyChanging event carries the shared empty name, never a property name.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	''' <summary>
	''' PropertyChanged always names the property that changed.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Every setter calls this before it writes the field, never after. The change tracker
	''' copies the original values when it sees this event. If the event came after the write,
	''' the new value would be recorded as the original and the change would not be saved. An
	''' override that skips this call cuts the tracker off in the same way.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' This reads the hidden delegate field that VB creates for the event. With no handler
		' attached it is Nothing, and nothing is raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			' Handlers run on the calling thread before the field is written. A handler that
			' throws leaves the field unchanged, and one that stores the args object sees the same
			' shared instance for every change.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' This is raised after the field holds the new value, so a handler that reads the property
	''' sees the update. The name passed in must match the property name exactly, because bound
	''' controls match on it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' A new PropertyChangedEventArgs is made on each call, but only when a handler is
		' attached.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' Handlers run after the field was written. A handler that throws stops the setter at
			' this point, but the new value is already in the field.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' This runs for each item added to tblAltContacts, including items added through Assign.
	''' PropertyChanging on this contact comes first so the tracker can take its copy before the
	''' link changes. Then the child's back-reference points here.
	''' </summary>
	Private Sub attach_tblAltContacts(ByVal entity As tblAltContact)
		' The changing event here uses the shared empty args, so a listener cannot tell this
		' collection edit from a column edit.
		Me.SendPropertyChanging()
		' This assigns through the child's tblContact property, so whatever that property does
		' runs here as well.
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This runs on removal and leaves the child with tblContact = Nothing. What that does to
	''' the child's stored key is decided by tblAltContact.tblContact.
	''' </summary>
	Private Sub detach_tblAltContacts(ByVal entity As tblAltContact)
		' Removing an item raises the event on the contact even though none of the contact's
		' columns changes.
		Me.SendPropertyChanging()
		' Only the back-reference is cleared; this method deletes nothing itself.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This raises PropertyChanging on this contact before the document's back-reference
	''' changes.
	''' </summary>
	Private Sub attach_tblDocuments(ByVal entity As tblDocument)
		' Same pattern as the other attach methods; the document's key column on its side is
		' fldDocumentCompanyID.
		Me.SendPropertyChanging()
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This leaves the document's tblContact as Nothing.
	''' </summary>
	Private Sub detach_tblDocuments(ByVal entity As tblDocument)
		Me.SendPropertyChanging()
		' Clearing the reference does not delete the document. What happens to its row is left to
		' the child's own mapping.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This raises PropertyChanging on this contact first, then points the family row at it.
	''' </summary>
	Private Sub attach_tblFamilyInfos(ByVal entity As tblFamilyInfo)
		Me.SendPropertyChanging()
		' A family row added to this set is pointed at this contact here, replacing any reference
		' it held before.
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This sets the family row's tblContact to Nothing.
	''' </summary>
	Private Sub detach_tblFamilyInfos(ByVal entity As tblFamilyInfo)
		Me.SendPropertyChanging()
		' After this line the family row has no parent reference.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This raises PropertyChanging on this contact before the note's back-reference changes.
	''' </summary>
	Private Sub attach_tblNotes(ByVal entity As tblNote)
		Me.SendPropertyChanging()
		' The note is linked to this contact through its tblContact property.
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This sets the note's tblContact to Nothing.
	''' </summary>
	Private Sub detach_tblNotes(ByVal entity As tblNote)
		Me.SendPropertyChanging()
		' Leaves the note with tblContact = Nothing; the note object itself is not removed from
		' memory or from other collections.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This raises PropertyChanging on this contact first, then points the project at it.
	''' </summary>
	Private Sub attach_tblProjects(ByVal entity As tblProject)
		' The event is raised on this contact; this method raises nothing on the project itself.
		Me.SendPropertyChanging()
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This sets the project's tblContact to Nothing.
	''' </summary>
	Private Sub detach_tblProjects(ByVal entity As tblProject)
		Me.SendPropertyChanging()
		' Clears the project's back-reference and deletes nothing.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This raises PropertyChanging on this contact before the to-do's back-reference changes.
	''' </summary>
	Private Sub attach_tblToDos(ByVal entity As tblToDo)
		Me.SendPropertyChanging()
		' The to-do is linked to this contact through its tblContact property.
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This sets the to-do's tblContact to Nothing.
	''' </summary>
	Private Sub detach_tblToDos(ByVal entity As tblToDo)
		Me.SendPropertyChanging()
		' Clears the to-do's back-reference; this line does not remove the to-do from the
		' database.
		entity.tblContact = Nothing
	End Sub

	''' <summary>
	''' This points the relationship at this contact through tblContact, the side joined on
	''' fldContact1.
	''' </summary>
	Private Sub attach_tblRelationships(ByVal entity As tblRelationship)
		' The event fires even if the relationship already pointed here, because this method does
		' not compare before raising it.
		Me.SendPropertyChanging()
		entity.tblContact = Me
	End Sub

	''' <summary>
	''' This sets the relationship's tblContact to Nothing.
	''' </summary>
	Private Sub detach_tblRelationships(ByVal entity As tblRelationship)
		' Like the other detach methods here, this raises the event before the change and sets
		' nothing on the contact itself.
		Me.SendPropertyChanging()
		' Only the fldContact1-side reference is cleared; any other reference the relationship
		' holds is left as it is.
		entity.tblContact = Nothing
	End Sub
End Class
