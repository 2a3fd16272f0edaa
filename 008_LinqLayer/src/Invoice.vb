''' <summary>
''' Wraps a single tblInvoice object and exposes each of its columns as a typed property, so callers
''' work with readable property names instead of the raw fld field names. Each getter reads one
''' field through Utility.nz, passing a second argument that matches the property type: 0, False, an
''' empty string, Utility.NullDate, or a specific InvoiceManager enum member. Each setter assigns
''' the value straight back to that same field, with no validation and no conversion beyond what
''' Visual Basic does implicitly. The only state is the wrapped object in _InvoiceTable. Both
''' constructors fill it, and the InvoiceTable setter can replace it later, after which every
''' property works against the new object. Since no property reads or updates any other, properties
''' can be set in any order once a non-Nothing tblInvoice is in place.
''' </summary>
Public Class Invoice

    ''' <summary>
    ''' The single piece of state. The other properties reach it through the InvoiceTable accessor
    ''' rather than this field, so replacing the object through that setter redirects all of them at
    ''' once.
    ''' </summary>
    Private _InvoiceTable As tblInvoice

    ''' <summary>
    ''' Starts from a freshly created tblInvoice, so each getter reflects whatever a new tblInvoice
    ''' holds until a setter assigns the matching field.
    ''' </summary>
    Sub New()
        InvoiceTable = New tblInvoice
    End Sub

    ''' <summary>
    ''' Stores the caller's object as passed, without reading or validating any of its fields. If
    ''' Nothing is passed, nothing fails here, but the first property access afterwards throws
    ''' NullReferenceException.
    ''' </summary>
    Sub New(ByVal InvTable As tblInvoice)
        InvoiceTable = InvTable
    End Sub

    ''' <summary>
    ''' Lets callers get the wrapped object back, or swap in another one. Assigning Nothing is
    ''' accepted, but every property below then throws NullReferenceException on its next read or
    ''' write.
    ''' </summary>
    Public Property InvoiceTable() As tblInvoice
        Get
            Return _InvoiceTable
        End Get
        Set(ByVal value As tblInvoice)
            _InvoiceTable = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as all Integer properties here: the getter hands the field and 0 to Utility.nz,
    ''' and the setter writes the value into fldInvoiceID unchanged.
    ''' </summary>
    Public Property InvoiceID() As Integer
        Get
            ' Whatever Utility.nz returns is converted to the declared Integer on return, so this
            ' line depends on that result being convertible.
            Return Utility.nz(InvoiceTable.fldInvoiceID, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceID = value
        End Set
    End Property

    ''' <summary>
    ''' ContactID and ProjectID, further down, are separate Integer fields. Setting one never
    ''' changes the other.
    ''' </summary>
    Public Property ContactID() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceContactID, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceContactID = value
        End Set
    End Property

    ''' <summary>
    ''' InvoiceNumber is stored separately from InvoiceID. This class neither generates it nor
    ''' checks it for uniqueness, so duplicates and 0 pass through the setter as given.
    ''' </summary>
    Public Property InvoiceNumber() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceNumber, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Dates pass Utility.NullDate to Utility.nz where numbers pass 0. InvoiceNowDate, further
    ''' down, uses the same value, so both dates share one marker.
    ''' </summary>
    Public Property InvoiceDate() As DateTime
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDate, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            InvoiceTable.fldInvoiceDate = value
        End Set
    End Property

    Public Property Reconciled() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceReconciled, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceReconciled = value
        End Set
    End Property

    ''' <summary>
    ''' SummaryAmount and Amount are backed by different fields. Writing one leaves the other
    ''' untouched, and nothing in this class derives one amount from the other.
    ''' </summary>
    Public Property SummaryAmount() As Double
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceSummaryAmount, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldInvoiceSummaryAmount = value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceAmount, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldInvoiceAmount = value
        End Set
    End Property

    ''' <summary>
    ''' InvoiceTypeOld and InvoiceTypeNew read and write two different fields, fldInvoiceTypeID and
    ''' fldInvoiceTypeNewID. Setting one does not update the other, so a caller changing the type
    ''' must set whichever field, or both, its code relies on.
    ''' </summary>
    Public Property InvoiceTypeOld() As InvoiceManager.InvoiceType
        Get
            ' The value converts implicitly between InvoiceManager.InvoiceType and the field's
            ' declared type in both directions. Any value of the enum's underlying type is
            ' accepted, including ones with no named member.
            Return Utility.nz(InvoiceTable.fldInvoiceTypeID, InvoiceManager.InvoiceType.Summary_Invoice)
        End Get
        Set(ByVal value As InvoiceManager.InvoiceType)
            InvoiceTable.fldInvoiceTypeID = value
        End Set
    End Property

    Public Property InvoiceTypeNew() As InvoiceManager.InvoiceType
        Get
            ' Passes the same Summary_Invoice member as InvoiceTypeOld, so the two getters are
            ' built identically and differ only in the field they read.
            Return Utility.nz(InvoiceTable.fldInvoiceTypeNewID, InvoiceManager.InvoiceType.Summary_Invoice)
        End Get
        Set(ByVal value As InvoiceManager.InvoiceType)
            InvoiceTable.fldInvoiceTypeNewID = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean properties like this one pass False to Utility.nz, and their setters store exactly
    ''' the True or False they receive.
    ''' </summary>
    Public Property PrintInvoiceNumber() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintInvoiceNumber, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintInvoiceNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The IncludeBillingHeading flag and the BillingHeading text are stored independently. Turning
    ''' the flag off does not clear the text, and turning it on does not require any.
    ''' </summary>
    Public Property IncludeBillingHeading() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceIncludeBillingHeading, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceIncludeBillingHeading = value
        End Set
    End Property

    Public Property BillingHeading() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceBillingHeading, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceBillingHeading = value
        End Set
    End Property

    ''' <summary>
    ''' String properties pass an empty string to Utility.nz. Their setters store exactly what they
    ''' receive, so assigning Nothing writes Nothing into the field.
    ''' </summary>
    Public Property BillingDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceBillingDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceBillingDesc = value
        End Set
    End Property

    ''' <summary>
    ''' Same split as the heading pair: the IncludeBillingClosing flag and the BillingClosing text
    ''' below are independent fields.
    ''' </summary>
    Public Property IncludeBillingClosing() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceIncludeBillingClosing, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceIncludeBillingClosing = value
        End Set
    End Property

    Public Property BillingClosing() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceBillingClosing, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceBillingClosing = value
        End Set
    End Property

    Public Property ToBePrinted() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceToBePrinted, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceToBePrinted = value
        End Set
    End Property

    ''' <summary>
    ''' CompanyName through CompanyZip are six separate String fields. This class never combines
    ''' them into BillingAddress, which is a single field of its own.
    ''' </summary>
    Public Property CompanyName() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceCompanyName, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceCompanyName = value
        End Set
    End Property

    Public Property CompanyAddressLine1() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceCompanyAddressLine1, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceCompanyAddressLine1 = value
        End Set
    End Property

    Public Property CompanyAddressLine2() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceCompanyAddressLine2, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceCompanyAddressLine2 = value
        End Set
    End Property

    Public Property CompanyCity() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceCompanyCity, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceCompanyCity = value
        End Set
    End Property

    Public Property CompanyState() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceCompanyState, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceCompanyState = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is spelled fldInvoicecompanyZip, with a lower-case c. Visual Basic ignores
    ''' case in identifiers, so it still binds, but case-sensitive text searches for the field will
    ''' miss it.
    ''' </summary>
    Public Property CompanyZip() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoicecompanyZip, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoicecompanyZip = value
        End Set
    End Property

    Public Property BillingAddress() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceBillingAddress, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceBillingAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Passes InvoiceManager.InvoiceStatus.In_Process to Utility.nz. The setter stores any
    ''' InvoiceStatus value, including undefined ones produced by a cast, because no membership
    ''' check is made.
    ''' </summary>
    Public Property InvoiceStatus() As InvoiceManager.InvoiceStatus
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceStatusID, InvoiceManager.InvoiceStatus.In_Process)
        End Get
        Set(ByVal value As InvoiceManager.InvoiceStatus)
            InvoiceTable.fldInvoiceStatusID = value
        End Set
    End Property

    ''' <summary>
    ''' PrintOnLetterhead and UseLetterheadGraphic, further down, are separate flags. Setting either
    ''' one leaves the other as it was.
    ''' </summary>
    Public Property PrintOnLetterhead() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintOnLetterhead, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintOnLetterhead = value
        End Set
    End Property

    Public Property TotalLineDescription() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceTotalLineDescription, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceTotalLineDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Reads fldinvoiceBalance, with a lower-case i. Balance, BalanceTotal and ApplyAmount are
    ''' three separate Double fields, and none is recalculated here when another changes.
    ''' </summary>
    Public Property Balance() As Double
        Get
            Return Utility.nz(InvoiceTable.fldinvoiceBalance, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldinvoiceBalance = value
        End Set
    End Property

    Public Property SelectForPayment() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceSelectForPayment, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceSelectForPayment = value
        End Set
    End Property

    ''' <summary>
    ''' The property name and field name differ here: DiscountDescription maps to
    ''' fldInvoiceDiscountDesc.
    ''' </summary>
    Public Property DiscountDescription() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDiscountDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceDiscountDesc = value
        End Set
    End Property

    ''' <summary>
    ''' Stored with no range or sign check, so a negative discount, or one larger than Amount, is
    ''' written as given.
    ''' </summary>
    Public Property Discount() As Double
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDiscount, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldInvoiceDiscount = value
        End Set
    End Property

    ''' <summary>
    ''' IncludeExpense, InlineExpenses, IncludeExpenseNotes and PrintExpense are four independent
    ''' Boolean fields. Each setter changes only its own field.
    ''' </summary>
    Public Property IncludeExpense() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceIncludeExpense, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceIncludeExpense = value
        End Set
    End Property

    Public Property ShowSubtotal() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceShowSubtotal, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceShowSubtotal = value
        End Set
    End Property

    Public Property PrintAging() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintAging, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintAging = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to the shortened field fldInvoicePrintPrevBalancePayment. The three lbl properties that
    ''' follow hold label texts that are stored whatever this flag is set to.
    ''' </summary>
    Public Property PrintPreviousBalancePayment() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintPrevBalancePayment, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintPrevBalancePayment = value
        End Set
    End Property

    ''' <summary>
    ''' The lbl prefix is part of the property name as written. Like the next two properties, this
    ''' is a plain String backed by an fldInvoiceLbl field.
    ''' </summary>
    Public Property lblPreviousBalanceDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceLblPreviousBalanceDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceLblPreviousBalanceDesc = value
        End Set
    End Property

    Public Property lblPaymentDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceLblPaymentDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceLblPaymentDesc = value
        End Set
    End Property

    Public Property lblTotalBalanceDueDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceLblTotalBalanceDueDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceLblTotalBalanceDueDesc = value
        End Set
    End Property

    Public Property IncludeLine() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceIncludeLine, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceIncludeLine = value
        End Set
    End Property

    ''' <summary>
    ''' DblUnderline and UnderlineTotal, further down, are stored in different fields and are never
    ''' reconciled with each other here.
    ''' </summary>
    Public Property DblUnderline() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDblUnderline, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDblUnderline = value
        End Set
    End Property

    ''' <summary>
    ''' FontType and FontSize are stored as given. Nothing here checks that the font name is
    ''' non-empty or that the size is positive.
    ''' </summary>
    Public Property FontType() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceFontType, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceFontType = value
        End Set
    End Property

    Public Property FontSize() As Integer
        Get
            ' 0 is both what this getter passes to Utility.nz and a value the setter will accept,
            ' so this class does not tell an explicit 0 apart from the field being left alone.
            Return Utility.nz(InvoiceTable.fldInvoiceFontSize, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceFontSize = value
        End Set
    End Property

    ''' <summary>
    ''' The property is spelled SuppressPennies, but its field is fldInvoiceSupressPennies with a
    ''' single p. Keep the field spelling when mapping columns.
    ''' </summary>
    Public Property SuppressPennies() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceSupressPennies, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceSupressPennies = value
        End Set
    End Property

    ''' <summary>
    ''' ExpenseOverrideAmount (Double), ExpenseOverrideDesc (String) and ExpenseOverride (Integer,
    ''' further down) are three separate fields, and this class does not keep them consistent.
    ''' </summary>
    Public Property ExpenseOverrideAmount() As Double
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceExpenseOverrideAmount, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldInvoiceExpenseOverrideAmount = value
        End Set
    End Property

    Public Property ExpenseOverrideDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceExpenseOverrideDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceExpenseOverrideDesc = value
        End Set
    End Property

    ''' <summary>
    ''' The DateSorted fields, including fldDateSortedHideRate further down, have no fldInvoice
    ''' prefix. Searches for that prefix will not find them.
    ''' </summary>
    Public Property DateSortedHideHours() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldDateSortedHideHours, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldDateSortedHideHours = value
        End Set
    End Property

    Public Property DateSortedHideStaff() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldDateSortedHideStaff, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldDateSortedHideStaff = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer, not a Boolean, even though its name matches the expense override pair above. The
    ''' setter accepts any integer.
    ''' </summary>
    Public Property ExpenseOverride() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldExpenseOverride, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldExpenseOverride = value
        End Set
    End Property

    Public Property InvoiceGLID() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceGLID, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceGLID = value
        End Set
    End Property

    Public Property UseLetterheadGraphic() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceUseLetterheadGraphic, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceUseLetterheadGraphic = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by fldinvoiceZeroAmountDesc, another field with a lower-case i after fld.
    ''' </summary>
    Public Property ZeroAmountDesc() As String
        Get
            Return Utility.nz(InvoiceTable.fldinvoiceZeroAmountDesc, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldinvoiceZeroAmountDesc = value
        End Set
    End Property

    ''' <summary>
    ''' BalanceTotal is written only through this setter and is never computed from Balance or
    ''' ApplyAmount in this class.
    ''' </summary>
    Public Property BalanceTotal() As Double
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceBalanceTotal, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldInvoiceBalanceTotal = value
        End Set
    End Property

    ''' <summary>
    ''' DefaultPrintHours, DefaultPrintRates and DefaultPrintColumns are three independent flags
    ''' with no ordering or dependency between them.
    ''' </summary>
    Public Property DefaultPrintHours() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultPrintHours, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDefaultPrintHours = value
        End Set
    End Property

    Public Property DefaultPrintRates() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultPrintRates, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDefaultPrintRates = value
        End Set
    End Property

    Public Property DefaultPrintColumns() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultPrintColumns, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDefaultPrintColumns = value
        End Set
    End Property

    ''' <summary>
    ''' fldDateSortedHideRate belongs with the other DateSorted flags above, but is declared
    ''' separately here. All three follow the same False-based pattern.
    ''' </summary>
    Public Property DateSortedHideRate() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldDateSortedHideRate, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldDateSortedHideRate = value
        End Set
    End Property

    Public Property LetterShowRates() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldLetterShowRates, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldLetterShowRates = value
        End Set
    End Property

    Public Property UnderlineTotal() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceUnderlineTotal, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceUnderlineTotal = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from TotalLineDescription. Writing one description never fills in or clears the
    ''' other.
    ''' </summary>
    Public Property TotalLineDescriptionExp() As String
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceTotalLineDescriptionExp, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldInvoiceTotalLineDescriptionExp = value
        End Set
    End Property

    Public Property DefaultLongWorkCodes() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultLongWorkCodes, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDefaultLongWorkCodes = value
        End Set
    End Property

    ''' <summary>
    ''' Passes InvoiceManager.InvoiceDetailLevel.No_Detail to Utility.nz. The backing field is
    ''' spelled fldInvoiceLevelofDetail, with a lower-case o in of.
    ''' </summary>
    Public Property LevelOfDetail() As InvoiceManager.InvoiceDetailLevel
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceLevelofDetail, InvoiceManager.InvoiceDetailLevel.No_Detail)
        End Get
        Set(ByVal value As InvoiceManager.InvoiceDetailLevel)
            InvoiceTable.fldInvoiceLevelofDetail = value
        End Set
    End Property

    ''' <summary>
    ''' HasLateCharge and LateChargeEnable, further down, are two distinct Boolean fields. Setting
    ''' one does not change the other.
    ''' </summary>
    Public Property HasLateCharge() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldHasLateCharge, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldHasLateCharge = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer rather than an enum, so any number is accepted. LateChargeInterestRate and
    ''' LateChargeFlatFee are stored whatever this type is and whatever the late charge flags say.
    ''' </summary>
    Public Property LateChargeType() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldLateChargeType, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldLateChargeType = value
        End Set
    End Property

    ''' <summary>
    ''' The rate is stored exactly as passed, with no scaling, so callers must agree elsewhere on
    ''' whether 5 or 0.05 means five percent.
    ''' </summary>
    Public Property LateChargeInterestRate() As Double
        Get
            Return Utility.nz(InvoiceTable.fldLateChargeInterestRate, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldLateChargeInterestRate = value
        End Set
    End Property

    Public Property LateChargeFlatFee() As Double
        Get
            Return Utility.nz(InvoiceTable.fldLateChargeFlatFee, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldLateChargeFlatFee = value
        End Set
    End Property

    Public Property LateChargeEnable() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldLateChargeEnable, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldLateChargeEnable = value
        End Set
    End Property

    Public Property LateChargeDescription() As String
        Get
            Return Utility.nz(InvoiceTable.fldLateChargeDescription, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldLateChargeDescription = value
        End Set
    End Property

    Public Property DefaultToBeEmailed() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultToBeEmailed, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceDefaultToBeEmailed = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code with no enum and no range check, so 0, negatives and unknown codes are all
    ''' stored.
    ''' </summary>
    Public Property DefaultEmailFormat() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceDefaultEmailFormat, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceDefaultEmailFormat = value
        End Set
    End Property

    Public Property PrintTimeCardNotes() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintTimeCardNotes, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintTimeCardNotes = value
        End Set
    End Property

    Public Property InlineExpenses() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceInlineExpenses, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceInlineExpenses = value
        End Set
    End Property

    Public Property PrintWorkCodes() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintWorkCodes, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintWorkCodes = value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is stored, including 0 or a negative number. No due date is derived here from
    ''' InvoiceDate and NetDays.
    ''' </summary>
    Public Property NetDays() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceNetDays, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceNetDays = value
        End Set
    End Property

    ''' <summary>
    ''' The QB properties here, and QBErrorDescription and QBInvoiceClassListID further down, are
    ''' set independently. Assigning QBID does not set AddedToQB, and no setter clears
    ''' QBErrorDescription.
    ''' </summary>
    Public Property AddedToQB() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldAddedToQB, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldAddedToQB = value
        End Set
    End Property

    Public Property QBID() As String
        Get
            Return Utility.nz(InvoiceTable.fldQBID, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldQBID = value
        End Set
    End Property

    Public Property QBHide() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldQBHide, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldQBHide = value
        End Set
    End Property

    Public Property PrintAmounts() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintAmounts, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintAmounts = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectID is a plain Integer field. This class makes no check that it matches any project
    ''' tied to ContactID.
    ''' </summary>
    Public Property ProjectID() As Integer
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            InvoiceTable.fldInvoiceProjectID = value
        End Set
    End Property

    Public Property QBErrorDescription() As String
        Get
            Return Utility.nz(InvoiceTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldQBErrorDescription = value
        End Set
    End Property

    ''' <summary>
    ''' A separate DateTime field from InvoiceDate. Both pass Utility.NullDate to Utility.nz, and
    ''' neither is set automatically.
    ''' </summary>
    Public Property InvoiceNowDate() As DateTime
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceNowDate, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            InvoiceTable.fldInvoiceNowDate = value
        End Set
    End Property

    Public Property HideZeroTimeCards() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceHideZeroTimeCards, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceHideZeroTimeCards = value
        End Set
    End Property

    ''' <summary>
    ''' An ordinary String field. This class neither appends to it nor stamps it when other
    ''' properties change, so audit text must be written explicitly through this setter.
    ''' </summary>
    Public Property Audit() As String
        Get
            Return Utility.nz(InvoiceTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldAudit = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of Balance and BalanceTotal. Setting an amount to apply does not reduce
    ''' either of them here.
    ''' </summary>
    Public Property ApplyAmount() As Double
        Get
            Return Utility.nz(InvoiceTable.fldApplyAmount, 0)
        End Get
        Set(ByVal value As Double)
            InvoiceTable.fldApplyAmount = value
        End Set
    End Property

    Public Property IncludeExpenseNotes() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoiceIncludeExpenseNotes, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoiceIncludeExpenseNotes = value
        End Set
    End Property

    Public Property PrintExpense() As Boolean
        Get
            Return Utility.nz(InvoiceTable.fldInvoicePrintExpense, False)
        End Get
        Set(ByVal value As Boolean)
            InvoiceTable.fldInvoicePrintExpense = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field, fldQBInvoiceClassListID, has a QB prefix rather than fldInvoice, like the
    ''' other QB fields, and any string, including Nothing, is stored as given.
    ''' </summary>
    Public Property QBInvoiceClassListID() As String
        Get
            Return Utility.nz(InvoiceTable.fldQBInvoiceClassListID, "")
        End Get
        Set(ByVal value As String)
            InvoiceTable.fldQBInvoiceClassListID = value
        End Set
    End Property

End Class
