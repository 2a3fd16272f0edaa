Option Explicit On

''' <summary>
''' Editable wrapper over one valTblProjectDescription row. Every property reads and writes that
''' row's column directly, so no separate copy needs syncing. The row must not be Nothing, or every
''' property below throws a NullReferenceException.
''' </summary>
Public Class ProjectDescription
    ''' <summary>
    ''' Holds the one row that every property below reads and writes through the
    ''' ProjectDescriptionTable property. It is set only by the two constructors and that property's
    ''' setter, and no member keeps its own copy of a column value.
    ''' </summary>
    Private _ProjectDescriptionTable As valTblProjectDescription
    ''' <summary>
    ''' Replacing the row points every property at the new row at once. Edits made before the swap
    ''' stay on the old row.
    ''' </summary>
    Public Property ProjectDescriptionTable As valTblProjectDescription
        Get
            ' Returns the wrapped object itself. A caller that edits the returned object changes
            ' the same values this wrapper's properties report, because the member assignments
            ' below would not compile against a value type.
            Return _ProjectDescriptionTable
        End Get
        Set(value As valTblProjectDescription)
            ' Accepts any value, including Nothing. If Nothing is stored, the
            ' NullReferenceException comes later, from whichever property next dereferences the
            ' row, and not from this setter.
            _ProjectDescriptionTable = value
        End Set
    End Property
    Public Property DescriptionID As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDescID
        End Get
        Set(value As Integer)
            ' Writing the identifier only changes the value held on the row object. Nothing in
            ' this class checks it for uniqueness or refuses to change an identifier that a stored
            ' row already has.
            ProjectDescriptionTable.fldProjectDescID = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return ProjectDescriptionTable.fldProjectDescription
        End Get
        Set(value As String)
            ' Strings pass through unchanged: there is no trimming, no length check and no
            ' substitution for Nothing. An empty or Nothing description reaches the row exactly as
            ' the caller gave it.
            ProjectDescriptionTable.fldProjectDescription = value
        End Set
    End Property
    Public Property DecriptionType As Integer
        Get
            ' Callers reach fldProjectDescType only through the name DecriptionType, spelled as
            ' declared. Any integer is accepted, because this class applies no range or lookup
            ' check to the type value.
            Return ProjectDescriptionTable.fldProjectDescType
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescType = value
        End Set
    End Property
    Public Property DueDateCount As Integer
        Get
            ' The count and the three month/day pairs below are independent columns. Nothing here
            ' keeps DueDateCount in step with the pairs: a count of 2 with a filled third pair, or
            ' a count of 5 with only three pairs, is stored as given.
            Return ProjectDescriptionTable.fldProjectDescDueDateCount
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescDueDateCount = value
        End Set
    End Property
    ''' <summary>
    ''' Due-date month offsets are Double, while the estimate month offsets below are Integer, so
    ''' only due dates can hold fractional months.
    ''' </summary>
    Public Property FirstDueDateMonths As Double
        Get
            ' Months and days are kept in separate columns. For example, months 1.5 and days 10
            ' are stored as two values, and any combining of them into an actual date happens
            ' outside this class.
            Return ProjectDescriptionTable.fldProjectDescFirstDueDateMonths
        End Get
        Set(value As Double)
            ProjectDescriptionTable.fldProjectDescFirstDueDateMonths = value
        End Set
    End Property
    Public Property FirstDueDateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDescFirstDueDateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescFirstDueDateDays = value
        End Set
    End Property
    Public Property SecondDueDateMonths As Double
        Get
            Return ProjectDescriptionTable.fldProjectDescSecondDueDateMonths
        End Get
        Set(value As Double)
            ProjectDescriptionTable.fldProjectDescSecondDueDateMonths = value
        End Set
    End Property
    Public Property SecondDueDateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDescSecondDueDateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescSecondDueDateDays = value
        End Set
    End Property
    Public Property ThirdDueDateMonths As Double
        Get
            Return ProjectDescriptionTable.fldProjectDescThirdDueDateMonths
        End Get
        Set(value As Double)
            ProjectDescriptionTable.fldProjectDescThirdDueDateMonths = value
        End Set
    End Property
    Public Property ThirdDueDateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDescThirdDueDateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescThirdDueDateDays = value
        End Set
    End Property
    Public Property EstimateCount As Integer
        Get
            ' There are four estimate month/day pairs but only three due-date pairs. Even so,
            ' neither count is limited to that size here, so an EstimateCount of 6 is stored
            ' unchanged.
            Return ProjectDescriptionTable.fldProjectDescEstimateCount
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDescEstimateCount = value
        End Set
    End Property
    Public Property FirstEstimateMonths As Integer
        Get
            ' The column names use ordinal prefixes such as 1st and 2nd, while the property names
            ' spell out First and Second. Search by column name when tracing these values into
            ' queries.
            Return ProjectDescriptionTable.fldProjectDesc1stEstimateMonths
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc1stEstimateMonths = value
        End Set
    End Property
    Public Property FirstEstimateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc1stEstimateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc1stEstimateDays = value
        End Set
    End Property
    Public Property SecondEstimateMonths As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc2ndEstimateMonths
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc2ndEstimateMonths = value
        End Set
    End Property
    Public Property SecondEstimateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc2ndEstimateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc2ndEstimateDays = value
        End Set
    End Property
    Public Property ThirdEstimateMonths As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc3rdEstimateMonths
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc3rdEstimateMonths = value
        End Set
    End Property
    Public Property ThirdEstimateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc3rdEstimateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc3rdEstimateDays = value
        End Set
    End Property
    Public Property FourthEstimateMonths As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc4thEstimateMonths
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc4thEstimateMonths = value
        End Set
    End Property
    Public Property FourthEstimateDays As Integer
        Get
            Return ProjectDescriptionTable.fldProjectDesc4thEstimateDays
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDesc4thEstimateDays = value
        End Set
    End Property
    Public Property Current As Boolean
        Get
            ' Current is an ordinary Boolean column. Setting it on one wrapper changes no other
            ' row, so keeping a single current row, if that is wanted, is left to the callers.
            Return ProjectDescriptionTable.fldCurrent
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldCurrent = value
        End Set
    End Property
    ''' <summary>
    ''' This property keeps the column's own name, unlike the other members of this class.
    ''' </summary>
    Public Property fldKey As String
        Get
            Return ProjectDescriptionTable.fldKey
        End Get
        Set(value As String)
            ' The key string is stored untouched, so Nothing, an empty string or a duplicate key
            ' is accepted without complaint at this level.
            ProjectDescriptionTable.fldKey = value
        End Set
    End Property
    Public Property isTaxProject As Boolean
        Get
            ' The property name uses an is prefix, but it maps to bolTaxProject. It is separate
            ' from TaxYearFlag further down, so setting one never changes the other.
            Return ProjectDescriptionTable.bolTaxProject
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.bolTaxProject = value
        End Set
    End Property
    Public Property ReoccurValue As Integer
        Get
            ' The value is passed through without interpretation. No rule in this class ties it to
            ' the due-date count or to the estimate count.
            Return ProjectDescriptionTable.lngReoccurValue
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.lngReoccurValue = value
        End Set
    End Property
    Public Property UseFYE As Boolean
        Get
            ' UseFYE, TaxYearFlag and UseOffsets are three independent Booleans here. Any
            ' precedence between them is decided by the code that reads them, not by this wrapper.
            Return ProjectDescriptionTable.fldUseFYE
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldUseFYE = value
        End Set
    End Property
    Public Property SkipDaysOff As Integer
        Get
            ' Unlike the Boolean flags around it, this property is an Integer. Any whole number
            ' written here, negative or large, is stored without change.
            Return ProjectDescriptionTable.fldSkipDaysOff
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldSkipDaysOff = value
        End Set
    End Property
    Public Property TaxYearFlag As Boolean
        Get
            Return ProjectDescriptionTable.fldTaxYearFlag
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldTaxYearFlag = value
        End Set
    End Property
    Public Property UseOffsets As Boolean
        Get
            Return ProjectDescriptionTable.fldUseOffsets
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldUseOffsets = value
        End Set
    End Property
    ''' <summary>
    ''' The assignment members map onto the row's status columns, for example UseAssignmentGroups to
    ''' fldProjectUseStatusGroups. Search by column name when tracing them into queries.
    ''' </summary>
    Public Property UseAssignmentGroups As Boolean
        Get
            Return ProjectDescriptionTable.fldProjectUseStatusGroups
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldProjectUseStatusGroups = value
        End Set
    End Property
    Public Property EnforceAssignmentOrder As Boolean
        Get
            ' Each assignment setting is written on its own. Setting EnforceAssignmentOrder does
            ' not switch on UseAssignmentGroups and does not look at AllowMultipleAssignments.
            Return ProjectDescriptionTable.fldProjectEnforceStatusOrder
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldProjectEnforceStatusOrder = value
        End Set
    End Property
    Public Property AllowMultipleAssignments As Boolean
        Get
            Return ProjectDescriptionTable.fldProjectAllowMultipleStatuses
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldProjectAllowMultipleStatuses = value
        End Set
    End Property
    Public Property CreateAssignmentGroups As Boolean
        Get
            Return ProjectDescriptionTable.fldProjectCreateStatusGroups
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldProjectCreateStatusGroups = value
        End Set
    End Property
    Public Property DefaultAssignmentID As Integer
        Get
            ' The ID is stored as a bare integer. Nothing here checks that it refers to an
            ' existing status, so a value of 0 is kept as 0.
            Return ProjectDescriptionTable.fldProjectDefaultStatusID
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectDefaultStatusID = value
        End Set
    End Property
    Public Property AssignmentOptionsSource As Integer
        Get
            Return ProjectDescriptionTable.fldProjectStatusOptionsSource
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldProjectStatusOptionsSource = value
        End Set
    End Property
    ''' <summary>
    ''' Budget hours are whole numbers, while budget dollars and fee are Double.
    ''' </summary>
    Public Property DefaultBudgetHours As Integer
        Get
            Return ProjectDescriptionTable.fldDefaultBudgetHours
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldDefaultBudgetHours = value
        End Set
    End Property
    Public Property DefaultBudgetDollars As Double
        Get
            ' Dollars and fee are binary floating point. If callers add 0.1 and 0.2 from these
            ' properties, the sum reads back as 0.30000000000000004, so round before comparing or
            ' displaying.
            Return ProjectDescriptionTable.fldDefaultBudgetDollars
        End Get
        Set(value As Double)
            ProjectDescriptionTable.fldDefaultBudgetDollars = value
        End Set
    End Property
    Public Property DefaultBudgetFee As Double
        Get
            Return ProjectDescriptionTable.fldDefaultBudgetFee
        End Get
        Set(value As Double)
            ProjectDescriptionTable.fldDefaultBudgetFee = value
        End Set
    End Property
    Public Property DefaultWorkCodeID As Integer
        Get
            ' The work code ID is passed through as given, with no lookup, so an unknown ID is
            ' only caught, if at all, by whatever uses or saves the row.
            Return ProjectDescriptionTable.fldDefaultWorkCodeID
        End Get
        Set(value As Integer)
            ProjectDescriptionTable.fldDefaultWorkCodeID = value
        End Set
    End Property
    Public Property AutoFillStatusBegin As Boolean
        Get
            Return ProjectDescriptionTable.fldAutoFillStatusBegin
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldAutoFillStatusBegin = value
        End Set
    End Property
    Public Property BillingDescription As String
        Get
            ' BillingDescription is kept apart from Description. Writing one leaves the other
            ' unchanged, so the billing text can differ from the project text.
            Return ProjectDescriptionTable.fldBillingDesc
        End Get
        Set(value As String)
            ProjectDescriptionTable.fldBillingDesc = value
        End Set
    End Property
    Public Property UseProjectBilling As Boolean
        Get
            ' The flag is stored independently of BillingDescription. Turning it on does not
            ' require a billing text, and turning it off does not clear one.
            Return ProjectDescriptionTable.fldUseProjectBilling
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldUseProjectBilling = value
        End Set
    End Property
    ''' <summary>
    ''' These three fields carry the accounting sync state. This class only passes them through and
    ''' never sets QBDirty itself.
    ''' </summary>
    Public Property QBListID As String
        Get
            Return ProjectDescriptionTable.fldQBListID
        End Get
        Set(value As String)
            ProjectDescriptionTable.fldQBListID = value
        End Set
    End Property
    Public Property QBErrorDescription As String
        Get
            ' The error text is stored as given. This class never clears it, so an old message
            ' stays on the row until a caller overwrites it.
            Return ProjectDescriptionTable.fldQBErrorDescription
        End Get
        Set(value As String)
            ProjectDescriptionTable.fldQBErrorDescription = value
        End Set
    End Property
    Public Property QBDirty As Boolean
        Get
            Return ProjectDescriptionTable.fldQBDirty
        End Get
        Set(value As Boolean)
            ProjectDescriptionTable.fldQBDirty = value
        End Set
    End Property
    ''' <summary>
    ''' Starts with a new row that belongs to no data context, so nothing is stored until that row
    ''' is inserted into one.
    ''' </summary>
    Public Sub New()
        ' Because this constructor creates its own row, a wrapper built with New() never starts
        ' out holding Nothing. Only the setter or the other constructor can supply Nothing.
        ProjectDescriptionTable = New valTblProjectDescription
    End Sub
    ''' <summary>
    ''' Wraps the given row by reference, so edits go straight to that entity. If it came from a
    ''' data context, that context tracks the edits.
    ''' </summary>
    Public Sub New(ByVal Desc As valTblProjectDescription)
        ' Desc is not checked here, so New(Nothing) builds a wrapper whose first property access
        ' throws, while two wrappers built from the same row share every edit.
        ProjectDescriptionTable = Desc
    End Sub
End Class
