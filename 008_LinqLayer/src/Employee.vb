Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.Linq


''' <summary>
''' Wraps one tblEmployee row and exposes each column as a typed property. Getters and setters work
''' on the wrapped row directly, with no cached copy, so a change made through the row object is
''' seen here at once and the other way round.
''' </summary>
Public Class Employee

    ''' <summary>
    ''' Every property except HasChanged dereferences this field. If it is Nothing, any property
    ''' read or write throws NullReferenceException.
    ''' </summary>
    Private _EmployeeTable As tblEmployee
    ''' <summary>
    ''' Both constructors assign through this property rather than the private field, so anything
    ''' later added to this setter also runs when an instance is built. Reading it gives callers the
    ''' live row, and swapping rows here moves every column property to the new row in one step.
    ''' </summary>
    Public Property EmployeeTable() As tblEmployee
        Get
            ' Returns the same row object the properties use, so edits made through it skip this
            ' class entirely.
            Return _EmployeeTable
        End Get
        Set(ByVal value As tblEmployee)
            ' Replacing the row redirects every later property read and write to the new row.
            ' HasChanged is not reset when that happens.
            _EmployeeTable = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without an As clause, so the field is typed Object. The property below converts it
    ''' to Boolean on each read.
    ''' </summary>
    Private _HasChanged = False
    ''' <summary>
    ''' None of the setters in this class touch this flag. Code that edits through the properties
    ''' must set it itself if it relies on it.
    ''' </summary>
    Public Property HasChanged() As Boolean
        Get
            ' The field is typed Object, so this Return is a late-bound conversion to Boolean. It
            ' cannot fail as written, because the field starts as False and the setter below only
            ' ever stores a Boolean in it.
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            ' The Boolean is boxed into the Object field. No other member writes the field, so
            ' this setter is the only way the flag changes after construction. The flag lives on
            ' this wrapper rather than on the row, so a second Employee built over the same row
            ' starts with its own False.
            _HasChanged = value
        End Set
    End Property


    ''' <summary>
    ''' Each getter below passes a default as the second argument of nz: an empty string for String
    ''' properties, Nothing for Date properties and SignatureGraphic, and 0 otherwise. What
    ''' nz returns for an empty column is then converted to the declared return type. Changing that
    ''' argument changes the value every caller sees for empty columns.
    ''' </summary>
    Public Property EmployeeID() As Integer
        Get
            ' The getter's result is converted to Integer implicitly. If the value handed back
            ' were a fractional number it would be rounded half to even, so 2.5 gives 2 and 3.5
            ' gives 4. A number outside the Integer range throws OverflowException rather than
            ' wrapping.
            Return nz(_EmployeeTable.fldEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            ' This writes the ID on the wrapped row itself. It does not load a different
            ' employee's record.
            _EmployeeTable.fldEmployeeID = value
        End Set
    End Property

    ''' <summary>
    ''' Admin, SuperAdmin and SuperUser are separate columns. Nothing in this class makes one of
    ''' them imply another, or override the per-area rights further down.
    ''' </summary>
    Public Property Admin() As Boolean
        Get
            ' Boolean getters depend on implicit conversion to Boolean: a numeric 0 becomes False
            ' and any other number, such as 1 or -1, becomes True. The 0 passed as the default
            ' therefore reads as False whenever it is what comes back.
            Return nz(_EmployeeTable.fldAdmin, 0)
        End Get
        Set(ByVal value As Boolean)
            ' The flag is written onto the row object only. Nothing in this class saves the row,
            ' so the change stays in memory until code outside this class persists it.
            _EmployeeTable.fldAdmin = value
        End Set
    End Property

    ''' <summary>
    ''' Every String property pairs an empty-string default on read with a setter that takes any
    ''' String, including Nothing, and writes it to the column as given.
    ''' </summary>
    Public Property FirstName() As String
        Get
            ' String getters pass an empty string as the second argument, so an empty column
            ' reaches callers as an empty string.
            Return nz(_EmployeeTable.fldFirstName, "")
        End Get
        Set(ByVal value As String)
            ' No trimming, casing or length check happens here. A value with leading or trailing
            ' spaces keeps them, and any column length limit is not tested by this class.
            _EmployeeTable.fldFirstName = value
        End Set
    End Property

    ''' <summary>
    ''' LastName is read and written apart from FirstName and MiddleInitial, so a caller changing a
    ''' whole name must set each part itself.
    ''' </summary>
    Public Property LastName() As String
        Get
            Return nz(_EmployeeTable.fldLastName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldLastName = value
        End Set
    End Property

    ''' <summary>
    ''' A free-text column. Nothing here restricts it to a list of titles, and it has no link to
    ''' role flags such as Attorney or ProjectManager.
    ''' </summary>
    Public Property Title() As String
        Get
            Return nz(_EmployeeTable.fldTitle, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldTitle = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as plain text with no format check, so a value without an @ sign is accepted as
    ''' readily as a well-formed address.
    ''' </summary>
    Public Property EmailAddress() As String
        Get
            Return nz(_EmployeeTable.fldEmailAddress, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldEmailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Phone numbers are Strings, so punctuation and leading zeros are kept as typed. For example,
    ''' 0123 stays 0123 here, while the Integer PhoneExt would hold the same digits as 123.
    ''' </summary>
    Public Property HomePhone() As String
        Get
            Return nz(_EmployeeTable.fldHomePhone, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldHomePhone = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from PhoneExt further down. A caller showing a full work number with its extension
    ''' joins the two itself.
    ''' </summary>
    Public Property WorkPhone() As String
        Get
            Return nz(_EmployeeTable.fldWorkPhone, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldWorkPhone = value
        End Set
    End Property

    Public Property MobilePhone() As String
        Get
            Return nz(_EmployeeTable.fldMobilePhone, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldMobilePhone = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return nz(_EmployeeTable.fldFax, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldFax = value
        End Set
    End Property

    Public Property Pager() As String
        Get
            Return nz(_EmployeeTable.fldPager, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldPager = value
        End Set
    End Property

    ''' <summary>
    ''' The address is split over two line columns plus City, State and Zip. This class never joins
    ''' them, so a caller printing an address assembles the parts itself.
    ''' </summary>
    Public Property AddressLine1() As String
        Get
            Return nz(_EmployeeTable.fldAddressLine1, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldAddressLine1 = value
        End Set
    End Property

    ''' <summary>
    ''' Written and read on its own. A caller joining address lines decides whether to skip this one
    ''' when it is empty.
    ''' </summary>
    Public Property AddressLine2() As String
        Get
            Return nz(_EmployeeTable.fldAddressLine2, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldAddressLine2 = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return nz(_EmployeeTable.fldCity, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldCity = value
        End Set
    End Property

    ''' <summary>
    ''' A String with no length or code check, so both a two-letter code and a full name are
    ''' accepted.
    ''' </summary>
    Public Property State() As String
        Get
            Return nz(_EmployeeTable.fldState, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldState = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String, so a code such as 02134 keeps its leading zero, where storing it as a
    ''' number would give 2134. A form such as 12345-6789 is also kept whole.
    ''' </summary>
    Public Property Zip() As String
        Get
            Return nz(_EmployeeTable.fldZip, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldZip = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here checks that the name is unique across rows, and this class does no lookup by
    ''' it.
    ''' </summary>
    Public Property LoginName() As String
        Get
            Return nz(_EmployeeTable.fldLoginName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldLoginName = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a String, so dashes and leading zeros are kept exactly as typed and no format is
    ''' enforced.
    ''' </summary>
    Public Property SocialSecurityNum() As String
        Get
            Return nz(_EmployeeTable.fldSocialSecurityNum, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldSocialSecurityNum = value
        End Set
    End Property

    ''' <summary>
    ''' Date setters take a non-nullable Date, so they always write a value. None of them can set
    ''' the column back to empty.
    ''' </summary>
    Public Property Birthdate() As Date
        Get
            ' Date getters pass Nothing, so an empty column reads as the default Date value.
            ' Code that checks for "no date" must compare against that value.
            Return nz(_EmployeeTable.fldBirthdate, Nothing)
        End Get
        Set(ByVal value As Date)
            ' Writing Date.MinValue stores that date rather than clearing the column. It equals
            ' the Nothing default the getter passes to nz once converted to Date, so callers
            ' treating that value as "no date" also treat a stored minimum date that way.
            _EmployeeTable.fldBirthdate = value
        End Set
    End Property

    ''' <summary>
    ''' A single free-text column. Line breaks and any length pass through unchanged, and nothing
    ''' here splits notes or appends to them.
    ''' </summary>
    Public Property EmployeeNotes() As String
        Get
            Return nz(_EmployeeTable.fldEmployeeNotes, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldEmployeeNotes = value
        End Set
    End Property

    ''' <summary>
    ''' No order is kept between EmployeeHireDate, EmployeeLastReview and DateLastEmployed. Each
    ''' date is set on its own, so a review dated before the hire date is accepted.
    ''' </summary>
    Public Property EmployeeHireDate() As Date
        Get
            ' The Nothing passed here converts to Date as midnight on 1 January of year 1. That is
            ' the exact value a caller compares against when looking for an unset hire date.
            Return nz(_EmployeeTable.fldEmployeeHireDate, Nothing)
        End Get
        Set(ByVal value As Date)
            _EmployeeTable.fldEmployeeHireDate = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return nz(_EmployeeTable.fldPassword, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Role flags such as TimeKeeper, BillingManager, ProjectManager and RecordsManager are
    ''' separate Boolean columns. Setting one neither sets nor clears another.
    ''' </summary>
    Public Property TimeKeeper() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeKeeper, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeKeeper = value
        End Set
    End Property

    Public Property BillingManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldBillingManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldBillingManager = value
        End Set
    End Property

    Public Property EmployeeLastReview() As Date
        Get
            Return nz(_EmployeeTable.fldEmployeeLastReview, Nothing)
        End Get
        Set(ByVal value As Date)
            _EmployeeTable.fldEmployeeLastReview = value
        End Set
    End Property

    ''' <summary>
    ''' The spouse fields are plain Strings with no link to any other row. Clearing
    ''' EmployeeSpouseName does not clear EmployeeSpouseWorkPhone.
    ''' </summary>
    Public Property EmployeeSpouseName() As String
        Get
            Return nz(_EmployeeTable.fldEmployeeSpouseName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldEmployeeSpouseName = value
        End Set
    End Property

    Public Property EmployeeSpouseWorkPhone() As String
        Get
            Return nz(_EmployeeTable.fldEmployeeSpouseWorkPhone, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldEmployeeSpouseWorkPhone = value
        End Set
    End Property

    Public Property AppointmentManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldAppointmentManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAppointmentManager = value
        End Set
    End Property

    ''' <summary>
    ''' Only the flag is stored. Which contacts count as private, and how the flag limits access to
    ''' them, is not decided in this class.
    ''' </summary>
    Public Property AllowPrivateContacts() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowPrivateContacts, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowPrivateContacts = value
        End Set
    End Property

    ''' <summary>
    ''' A stored flag only. Nothing in this class sets or clears it on login or logout.
    ''' </summary>
    Public Property CurrentlyLoggedIn() As Boolean
        Get
            Return nz(_EmployeeTable.fldCurrentlyLoggedIn, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCurrentlyLoggedIn = value
        End Set
    End Property

    ''' <summary>
    ''' Not tied to Current. Setting this date leaves Current as it was, and Current can be False
    ''' while this date still holds the Date default.
    ''' </summary>
    Public Property DateLastEmployed() As Date
        Get
            Return nz(_EmployeeTable.fldDateLastEmployed, Nothing)
        End Get
        Set(ByVal value As Date)
            _EmployeeTable.fldDateLastEmployed = value
        End Set
    End Property

    ''' <summary>
    ''' The EmpPopup flags, here and the Estimate and Review ones later on, are each stored in their
    ''' own column, so turning one on leaves the others unchanged.
    ''' </summary>
    Public Property EmpPopupTodo() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupTodo, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupTodo = value
        End Set
    End Property

    Public Property EmpPopupCall() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupCall, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupCall = value
        End Set
    End Property

    Public Property EmpPopupSched() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupSched, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupSched = value
        End Set
    End Property

    Public Property EmpPopupProject() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupProject, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupProject = value
        End Set
    End Property

    Public Property EmpPopupStatus() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupStatus, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupStatus = value
        End Set
    End Property

    Public Property EmpPopupEmail() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupEmail, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupEmail = value
        End Set
    End Property

    ''' <summary>
    ''' An independent flag. Nothing here sets it to False when DateLastEmployed is written, and no
    ''' other property checks it before returning a value.
    ''' </summary>
    Public Property Current() As Boolean
        Get
            Return nz(_EmployeeTable.fldCurrent, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCurrent = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer, so any leading zeros in an extension are not kept.
    ''' </summary>
    Public Property PhoneExt() As Integer
        Get
            ' A stored extension of 0 equals the getter's default, so callers that test for 0 as
            ' "no extension" cannot use 0 as a real one.
            Return nz(_EmployeeTable.fldPhoneExt, 0)
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted, including negative numbers. An extension entered as 0042
            ' arrives here as 42.
            _EmployeeTable.fldPhoneExt = value
        End Set
    End Property

    Public Property ProjectManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectManager = value
        End Set
    End Property

    Public Property RecordsManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsManager = value
        End Set
    End Property

    ''' <summary>
    ''' The TimeCardSummaryList flags hold display choices for one list, one column each. This class
    ''' does not require any of them to be True, so all can be False at once.
    ''' </summary>
    Public Property TimeCardSummaryListShowProject() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowProject, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowProject = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowWorkCode() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowWorkCode, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowWorkCode = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowWorkCodeDescription() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowWorkCodeDescription, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowWorkCodeDescription = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowStartEndTimes() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowStartEndTimes, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowStartEndTimes = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowBillableTime() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowBillableTime, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowBillableTime = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowNotes() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowNotes, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowNotes = value
        End Set
    End Property

    Public Property Attorney() As Boolean
        Get
            ' A plain flag with no link to Title, and it does not change any right flag in this
            ' class.
            Return nz(_EmployeeTable.fldAttorney, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAttorney = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from the name columns. Changing FirstName, MiddleInitial or LastName leaves
    ''' Initials as it was.
    ''' </summary>
    Public Property Initials() As String
        Get
            Return nz(_EmployeeTable.fldInitials, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldInitials = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Double, so a row can be placed between two others, for example 1.5 between 1 and
    ''' 2, without renumbering.
    ''' </summary>
    Public Property SortOrder() As Double
        Get
            ' The Integer default widens to Double without loss, so it compares equal to rows that
            ' store 0.0 and sorts with them.
            Return nz(_EmployeeTable.fldSortOrder, 0)
        End Get
        Set(ByVal value As Double)
            ' No uniqueness is kept. Two rows may both hold 1.5, and their relative order is then
            ' left to whatever sorts them.
            _EmployeeTable.fldSortOrder = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowAcctNumber() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowAcctNumber, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowAcctNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The Allow...ToTC flags, including the Project, Status and Review ones further down, are
    ''' separate columns. Each is read on its own.
    ''' </summary>
    Public Property AllowToDoToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowToDoToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowToDoToTC = value
        End Set
    End Property

    Public Property AllowCallToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowCallToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowCallToTC = value
        End Set
    End Property

    Public Property AllowScheduleToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowScheduleToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowScheduleToTC = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter pass the array reference straight through. Whether the row keeps its
    ''' own copy depends on tblEmployee, not on this class.
    ''' </summary>
    Public Property SignatureGraphic() As Byte()
        Get
            ' If Nothing comes back, callers get Nothing rather than an empty array. They must
            ' check for Nothing before reading Length or indexing.
            Return nz(_EmployeeTable.fldSignatureGraphic, Nothing)
        End Get
        Set(ByVal value As Byte())
            ' Assigning Nothing passes Nothing to the column. An empty array of length 0 is a
            ' different value and is passed through as that array.
            _EmployeeTable.fldSignatureGraphic = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of SignatureGraphic, so a row may hold both, either or neither.
    ''' </summary>
    Public Property SignatureText() As String
        Get
            Return nz(_EmployeeTable.fldSignatureText, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldSignatureText = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer with no range check here. A value beyond the number of tabs a caller shows is
    ''' stored as given.
    ''' </summary>
    Public Property DefaultTab() As Integer
        Get
            Return nz(_EmployeeTable.fldDefaultTab, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldDefaultTab = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a number only. Nothing here resolves it to a location or checks its range.
    ''' </summary>
    Public Property StorageInitialLocation() As Integer
        Get
            Return nz(_EmployeeTable.fldStorageInitialLocation, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldStorageInitialLocation = value
        End Set
    End Property

    Public Property TimeCardSummaryListExpandNotes() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListExpandNotes, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListExpandNotes = value
        End Set
    End Property

    Public Property TimeCardSummaryListExpandCombos() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListExpandCombos, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListExpandCombos = value
        End Set
    End Property

    ''' <summary>
    ''' An ID stored as a number only. Nothing here checks that a matching row exists.
    ''' </summary>
    Public Property EmployeeWCDefaultID() As Integer
        Get
            Return nz(_EmployeeTable.fldEmployeeWCDefaultID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldEmployeeWCDefaultID = value
        End Set
    End Property

    Public Property TimeCardSummaryListPopulateTime() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListPopulateTime, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListPopulateTime = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowDate() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowDate, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowDate = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowRate() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowRate, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowRate = value
        End Set
    End Property

    Public Property PalmPilotAccountManagerFlag() As Boolean
        Get
            Return nz(_EmployeeTable.fldPalmPilotAccountManagerFlag, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldPalmPilotAccountManagerFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Only the preference is stored. Setting it does not log anyone in and does not change
    ''' CurrentlyLoggedIn.
    ''' </summary>
    Public Property LoginAutomatically() As Boolean
        Get
            Return nz(_EmployeeTable.fldLoginAutomatically, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldLoginAutomatically = value
        End Set
    End Property

    ''' <summary>
    ''' A String, so nothing limits it to one character. A value such as JR is stored whole.
    ''' </summary>
    Public Property MiddleInitial() As String
        Get
            Return nz(_EmployeeTable.fldMiddleInitial, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldMiddleInitial = value
        End Set
    End Property

    ''' <summary>
    ''' The per-area rights that follow come in Add/Edit/Del style groups, each backed by its own
    ''' column. Each flag is read on its own; granting Edit here does not grant Add or Del.
    ''' </summary>
    Public Property ContactAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactAdd = value
        End Set
    End Property

    Public Property ContactEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactEdit = value
        End Set
    End Property

    Public Property ContactDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactDel = value
        End Set
    End Property

    Public Property AltAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldAltAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAltAdd = value
        End Set
    End Property

    Public Property AltEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldAltEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAltEdit = value
        End Set
    End Property

    Public Property AltDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldAltDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAltDel = value
        End Set
    End Property

    Public Property PersonalAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldPersonalAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldPersonalAdd = value
        End Set
    End Property

    Public Property PersonalEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldPersonalEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldPersonalEdit = value
        End Set
    End Property

    Public Property PersonalDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldPersonalDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldPersonalDel = value
        End Set
    End Property

    ''' <summary>
    ''' Links have only Add and Del columns. Unlike the Contact, Alt, Personal and other groups,
    ''' this class has no Edit flag for links.
    ''' </summary>
    Public Property LinkAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldLinkAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldLinkAdd = value
        End Set
    End Property

    Public Property LinkDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldLinkDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldLinkDel = value
        End Set
    End Property

    ''' <summary>
    ''' Notes rights span NotesAdd, NotesEdit and NotesDel here, plus NotesHistory and NotesTimeCard
    ''' further down. Each is a separate column.
    ''' </summary>
    Public Property NotesAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldNotesAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldNotesAdd = value
        End Set
    End Property

    Public Property NotesEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldNotesEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldNotesEdit = value
        End Set
    End Property

    Public Property NotesDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldNotesDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldNotesDel = value
        End Set
    End Property

    Public Property ToDosAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosAdd = value
        End Set
    End Property

    Public Property ToDosEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosEdit = value
        End Set
    End Property

    Public Property ToDosDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosDel = value
        End Set
    End Property

    ''' <summary>
    ''' Calls rights follow the same split: Add, Edit and Del here, and CallsTransfer, CallsTimeCard
    ''' and CallsHistory further down, each read on its own.
    ''' </summary>
    Public Property CallsAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsAdd = value
        End Set
    End Property

    Public Property CallsEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsEdit = value
        End Set
    End Property

    Public Property CallsDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsDel = value
        End Set
    End Property

    ''' <summary>
    ''' Schedule rights include these three, plus ScheduleTransfer, ScheduleTimeCard,
    ''' ScheduleHistory, ScheduleMultiple and ScheduleReports later on. All are independent columns.
    ''' </summary>
    Public Property ScheduleAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleAdd = value
        End Set
    End Property

    Public Property ScheduleEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleEdit = value
        End Set
    End Property

    Public Property ScheduleDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleDel = value
        End Set
    End Property

    ''' <summary>
    ''' Project rights include these three, plus PostStatus, TimeCard, StatusHistory, Manage,
    ''' Reports, Delivery, List and EstimateProcessing later in the class. Each is a separate
    ''' column.
    ''' </summary>
    Public Property ProjectAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectAdd = value
        End Set
    End Property

    Public Property ProjectEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectEdit = value
        End Set
    End Property

    Public Property ProjectDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectDel = value
        End Set
    End Property

    ''' <summary>
    ''' Records rights include these three, plus RecordsBox, RecordsManage and RecordsReports
    ''' further down. Each is stored and read on its own.
    ''' </summary>
    Public Property RecordsAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsAdd = value
        End Set
    End Property

    Public Property RecordsEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsEdit = value
        End Set
    End Property

    Public Property RecordsDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsDel = value
        End Set
    End Property

    ''' <summary>
    ''' AllowAdd, AllowEdit and AllowDel are separate columns from the per-area groups. This class
    ''' does not combine them with those groups.
    ''' </summary>
    Public Property AllowAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowAdd = value
        End Set
    End Property

    Public Property AllowEdit() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowEdit, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowEdit = value
        End Set
    End Property

    Public Property AllowDel() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowDel, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowDel = value
        End Set
    End Property

    Public Property ContactClientServices() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactClientServices, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactClientServices = value
        End Set
    End Property

    Public Property NotesHistory() As Boolean
        Get
            Return nz(_EmployeeTable.fldNotesHistory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldNotesHistory = value
        End Set
    End Property

    Public Property ToDosTransfer() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosTransfer, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosTransfer = value
        End Set
    End Property

    Public Property ToDosTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosTimeCard = value
        End Set
    End Property

    Public Property ToDosHistory() As Boolean
        Get
            Return nz(_EmployeeTable.fldToDosHistory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldToDosHistory = value
        End Set
    End Property

    Public Property CallsTransfer() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsTransfer, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsTransfer = value
        End Set
    End Property

    Public Property CallsTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsTimeCard = value
        End Set
    End Property

    Public Property CallsHistory() As Boolean
        Get
            Return nz(_EmployeeTable.fldCallsHistory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldCallsHistory = value
        End Set
    End Property

    Public Property ScheduleTransfer() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleTransfer, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleTransfer = value
        End Set
    End Property

    Public Property ScheduleTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleTimeCard = value
        End Set
    End Property

    Public Property ScheduleHistory() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleHistory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleHistory = value
        End Set
    End Property

    Public Property ProjectPostStatus() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectPostStatus, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectPostStatus = value
        End Set
    End Property

    Public Property ProjectTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectTimeCard = value
        End Set
    End Property

    Public Property ProjectStatusHistory() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectStatusHistory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectStatusHistory = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectManage is a different column from ProjectManager earlier in the class. The names
    ''' differ by one letter, so check which one a caller means.
    ''' </summary>
    Public Property ProjectManage() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectManage, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectManage = value
        End Set
    End Property

    Public Property ProjectReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectReports = value
        End Set
    End Property

    Public Property ProjectDelivery() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectDelivery, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectDelivery = value
        End Set
    End Property

    Public Property ProjectList() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectList, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectList = value
        End Set
    End Property

    Public Property ProjectEstimateProcessing() As Boolean
        Get
            Return nz(_EmployeeTable.fldProjectEstimateProcessing, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldProjectEstimateProcessing = value
        End Set
    End Property

    ''' <summary>
    ''' BillingWIP, BillingInvoicing, BillingReceivables and BillingReports are independent of the
    ''' BillingManager flag, which this class does not consult.
    ''' </summary>
    Public Property BillingWIP() As Boolean
        Get
            Return nz(_EmployeeTable.fldBillingWIP, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldBillingWIP = value
        End Set
    End Property

    Public Property BillingInvoicing() As Boolean
        Get
            Return nz(_EmployeeTable.fldBillingInvoicing, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldBillingInvoicing = value
        End Set
    End Property

    Public Property BillingReceivables() As Boolean
        Get
            Return nz(_EmployeeTable.fldBillingReceivables, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldBillingReceivables = value
        End Set
    End Property

    Public Property RecordsBox() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsBox, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsBox = value
        End Set
    End Property

    ''' <summary>
    ''' RecordsManage is a different column from RecordsManager earlier in the class. Setting one
    ''' does not change the other.
    ''' </summary>
    Public Property RecordsManage() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsManage, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsManage = value
        End Set
    End Property

    Public Property RecordsReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldRecordsReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldRecordsReports = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a number only. Nothing here loads the company or checks that it exists.
    ''' </summary>
    Public Property CompanyID() As Integer
        Get
            Return nz(_EmployeeTable.fldCompanyID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldCompanyID = value
        End Set
    End Property

    Public Property SuperAdmin() As Boolean
        Get
            Return nz(_EmployeeTable.fldSuperAdmin, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldSuperAdmin = value
        End Set
    End Property

    Public Property SuperUser() As Boolean
        Get
            Return nz(_EmployeeTable.fldSuperUser, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldSuperUser = value
        End Set
    End Property

    ''' <summary>
    ''' DocumentCreate and DocumentAdd are separate columns, as are DocumentManager and
    ''' DocumentReviewManager later on. Setting one of a pair leaves the other unchanged.
    ''' </summary>
    Public Property DocumentCreate() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentCreate, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentCreate = value
        End Set
    End Property

    Public Property DocumentDelete() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentDelete, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentDelete = value
        End Set
    End Property

    Public Property DocumentDetails() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentDetails, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentDetails = value
        End Set
    End Property

    Public Property DocumentAdd() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentAdd, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentAdd = value
        End Set
    End Property

    Public Property DocumentCopyFile() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentCopyFile, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentCopyFile = value
        End Set
    End Property

    Public Property DocumentReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentReports = value
        End Set
    End Property

    ''' <summary>
    ''' These three name properties map to columns without the fld prefix. Their setters write to
    ''' them like any other column; nothing here rebuilds them from FirstName, LastName or
    ''' MiddleInitial when those change.
    ''' </summary>
    Public Property FullName() As String
        Get
            Return nz(_EmployeeTable.FullName, "")
        End Get
        Set(ByVal value As String)
            ' Writing FullName does not split the value back into FirstName, MiddleInitial or
            ' LastName. It also does not update LastFirstName or FirstInitialLastName.
            _EmployeeTable.FullName = value
        End Set
    End Property

    Public Property LastFirstName() As String
        Get
            Return nz(_EmployeeTable.LastFirstName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.LastFirstName = value
        End Set
    End Property

    Public Property FirstInitialLastName() As String
        Get
            Return nz(_EmployeeTable.FirstInitialLastName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.FirstInitialLastName = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer whose values this class gives no meaning to. Any number, including 0 or a
    ''' negative one, is stored as given.
    ''' </summary>
    Public Property TimeSheetPrintInterval() As Integer
        Get
            Return nz(_EmployeeTable.fldTimeSheetPrintInterval, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldTimeSheetPrintInterval = value
        End Set
    End Property

    ''' <summary>
    ''' The print options are separate flags, so grouping by project and subtotalling by date can
    ''' both be on at once.
    ''' </summary>
    Public Property TimeSheetPrintGroupByProjects() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeSheetPrintGroupByProjects, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeSheetPrintGroupByProjects = value
        End Set
    End Property

    Public Property TimeSheetPrintSubTotalsByDate() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeSheetPrintSubTotalsByDate, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeSheetPrintSubTotalsByDate = value
        End Set
    End Property

    Public Property DocumentEmail() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentEmail, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentEmail = value
        End Set
    End Property

    Public Property DocumentTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentTimeCard = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from ProjectPostStatus. Holding the project right does not grant this document
    ''' right here.
    ''' </summary>
    Public Property DocumentPostStatus() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentPostStatus, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentPostStatus = value
        End Set
    End Property

    Public Property DocumentManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentManager = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal getters pass the Integer 0, which converts to Decimal 0 without loss.
    ''' </summary>
    Public Property EmployeeBurden() As Decimal
        Get
            Return nz(_EmployeeTable.fldEmployeeBurden, 0)
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, negative values included. Nothing here limits it to a
            ' range.
            _EmployeeTable.fldEmployeeBurden = value
        End Set
    End Property

    Public Property ShowTips() As Boolean
        Get
            Return nz(_EmployeeTable.fldShowTips, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldShowTips = value
        End Set
    End Property

    ''' <summary>
    ''' A numeric ID only. Nothing here checks it against any list of schedule types.
    ''' </summary>
    Public Property ScheduleTypeID() As Integer
        Get
            Return nz(_EmployeeTable.fldScheduleTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldScheduleTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Width and height are stored separately with no minimum. A 0 read here reaches any caller
    ''' that sizes a window with it.
    ''' </summary>
    Public Property ImagerWidth() As Integer
        Get
            Return nz(_EmployeeTable.fldImagerWidth, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldImagerWidth = value
        End Set
    End Property

    Public Property ImagerHeight() As Integer
        Get
            Return nz(_EmployeeTable.fldImagerHeight, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldImagerHeight = value
        End Set
    End Property

    Public Property ImagerShowToolbar() As Boolean
        Get
            Return nz(_EmployeeTable.fldImagerShowToolbar, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldImagerShowToolbar = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer, unlike the Boolean ImagerShowToolbar above, so more than two states can be
    ''' stored. This class gives the numbers no meaning.
    ''' </summary>
    Public Property ImagerAutoSize() As Integer
        Get
            Return nz(_EmployeeTable.fldImagerAutoSize, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldImagerAutoSize = value
        End Set
    End Property

    ''' <summary>
    ''' Hour and minute parts are kept in two separate columns. Nothing here checks that the minutes
    ''' stay below 60 or that either part is not negative.
    ''' </summary>
    Public Property ScheduleDurationHr() As Integer
        Get
            ' A caller combining the two parts as Hr * 60 + Min gets 135 minutes for 2 and 15, and
            ' 150 for 1 and 90, since neither part is normalised here.
            Return nz(_EmployeeTable.fldScheduleDurationHr, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldScheduleDurationHr = value
        End Set
    End Property

    Public Property ScheduleDurationMin() As Integer
        Get
            Return nz(_EmployeeTable.fldScheduleDurationMin, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldScheduleDurationMin = value
        End Set
    End Property

    ''' <summary>
    ''' A String with no format check, so either address family, or any other text, is accepted.
    ''' </summary>
    Public Property IPAddress() As String
        Get
            Return nz(_EmployeeTable.fldIPAddress, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldIPAddress = value
        End Set
    End Property

    Public Property EmpPopupEstimate() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupEstimate, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupEstimate = value
        End Set
    End Property

    Public Property ScheduleMultiple() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleMultiple, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleMultiple = value
        End Set
    End Property

    Public Property NotesTimeCard() As Boolean
        Get
            Return nz(_EmployeeTable.fldNotesTimeCard, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldNotesTimeCard = value
        End Set
    End Property

    Public Property BillingReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldBillingReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldBillingReports = value
        End Set
    End Property

    ''' <summary>
    ''' A String, unlike EmployeeID, so leading zeros and letters are kept. It is not tied to
    ''' EmployeeID in any way here.
    ''' </summary>
    Public Property StaffNumber() As String
        Get
            Return nz(_EmployeeTable.fldStaffNumber, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldStaffNumber = value
        End Set
    End Property

    Public Property TimeCardInsertLongWorkCodeDescription() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardInsertLongWorkCodeDescription, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardInsertLongWorkCodeDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Report rights are split by area into ContactReports, ProjectReports, RecordsReports,
    ''' DocumentReports, BillingReports and ScheduleReports. Each is its own column.
    ''' </summary>
    Public Property ContactReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactReports = value
        End Set
    End Property

    Public Property ActivityListManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldActivityListManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldActivityListManager = value
        End Set
    End Property

    ''' <summary>
    ''' QBListID, QBEditSequence, QBDirty and QBErrorDescription are plain columns. QBDirty is not
    ''' set here when other properties change, so whatever relies on it must set it explicitly.
    ''' </summary>
    Public Property QBListID() As String
        Get
            Return nz(_EmployeeTable.fldQBListID, "")
        End Get
        Set(ByVal value As String)
            ' Writing a new ID leaves QBEditSequence, QBDirty and QBErrorDescription as they were.
            ' A caller that updates one of them sets the others itself.
            _EmployeeTable.fldQBListID = value
        End Set
    End Property

    Public Property QBEditSequence() As String
        Get
            Return nz(_EmployeeTable.fldQBEditSequence, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldQBEditSequence = value
        End Set
    End Property

    Public Property QBDirty() As Boolean
        Get
            Return nz(_EmployeeTable.fldQBDirty, 0)
        End Get
        Set(ByVal value As Boolean)
            ' The value is written as given. Clearing it does not clear QBErrorDescription.
            _EmployeeTable.fldQBDirty = value
        End Set
    End Property

    Public Property SubContractor() As Boolean
        Get
            Return nz(_EmployeeTable.fldSubContractor, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldSubContractor = value
        End Set
    End Property

    Public Property QBErrorDescription() As String
        Get
            Return nz(_EmployeeTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldQBErrorDescription = value
        End Set
    End Property

    ''' <summary>
    ''' A numeric location value separate from StorageInitialLocation. Neither is derived from the
    ''' other here.
    ''' </summary>
    Public Property PreferredLocation() As Integer
        Get
            Return nz(_EmployeeTable.fldPreferredLocation, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldPreferredLocation = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Decimal, so amounts keep their exact decimal digits with no binary rounding.
    ''' </summary>
    Public Property BeginningBalance() As Decimal
        Get
            ' A stored balance of 0 equals the default passed to nz here, so callers cannot use 0
            ' to tell an unset balance from a zero one.
            Return nz(_EmployeeTable.fldBeginningBalance, 0)
        End Get
        Set(ByVal value As Decimal)
            _EmployeeTable.fldBeginningBalance = value
        End Set
    End Property

    Public Property ScheduleReports() As Boolean
        Get
            Return nz(_EmployeeTable.fldScheduleReports, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldScheduleReports = value
        End Set
    End Property

    Public Property AllowProjectToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowProjectToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowProjectToTC = value
        End Set
    End Property

    Public Property AllowStatusToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowStatusToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowStatusToTC = value
        End Set
    End Property

    ''' <summary>
    ''' A single String column. Nothing in this class appends to it when other properties change, so
    ''' its text comes only from callers of this setter.
    ''' </summary>
    Public Property Audit() As String
        Get
            Return nz(_EmployeeTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldAudit = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other ID properties, this reads 0 when the column is empty. Code that treats 0 as
    ''' "not linked" depends on that.
    ''' </summary>
    Public Property PortalUserID() As Integer
        Get
            Return nz(_EmployeeTable.fldPortalUserID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldPortalUserID = value
        End Set
    End Property

    ''' <summary>
    ''' The three Default...WorkCodeID properties and EmployeeWCDefaultID are separate columns. None
    ''' falls back to another here when it reads 0.
    ''' </summary>
    Public Property DefaultToDoWorkCodeID() As Integer
        Get
            Return nz(_EmployeeTable.fldDefaultToDoWorkCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldDefaultToDoWorkCodeID = value
        End Set
    End Property

    Public Property DefaultCallWorkCodeID() As Integer
        Get
            Return nz(_EmployeeTable.fldDefaultCallWorkCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldDefaultCallWorkCodeID = value
        End Set
    End Property

    Public Property DefaultApptWorkCodeID() As Integer
        Get
            Return nz(_EmployeeTable.fldDefaultApptWorkCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldDefaultApptWorkCodeID = value
        End Set
    End Property

    Public Property TimeCardSummaryListShowStatus() As Boolean
        Get
            Return nz(_EmployeeTable.fldTimeCardSummaryListShowStatus, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldTimeCardSummaryListShowStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from the Contact Add, Edit and Del flags. Holding those does not grant this one.
    ''' </summary>
    Public Property ContactFinancialInfo() As Boolean
        Get
            Return nz(_EmployeeTable.fldContactFinancialInfo, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldContactFinancialInfo = value
        End Set
    End Property

    Public Property DocumentReviewManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldDocumentReviewManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDocumentReviewManager = value
        End Set
    End Property

    Public Property AllowReviewToTC() As Boolean
        Get
            Return nz(_EmployeeTable.fldAllowReviewToTC, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAllowReviewToTC = value
        End Set
    End Property

    Public Property EmpPopupReview() As Boolean
        Get
            Return nz(_EmployeeTable.fldEmpPopupReview, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldEmpPopupReview = value
        End Set
    End Property

    Public Property DisplayBalloonsForNewEvents() As Boolean
        Get
            Return nz(_EmployeeTable.fldDisplayBalloonsForNewEvents, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldDisplayBalloonsForNewEvents = value
        End Set
    End Property

    ''' <summary>
    ''' The sync flags below are independent columns. This class does not enforce any dependency
    ''' between them, for example that a "Completed" flag needs its base flag, or that
    ''' OutlookSyncAutoEnabled needs an interval.
    ''' </summary>
    Public Property OutlookSyncContacts() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncContacts, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncContacts = value
        End Set
    End Property

    Public Property OutlookSyncCalls() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncCalls, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncCalls = value
        End Set
    End Property

    Public Property OutlookSyncToDos() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncToDos, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncToDos = value
        End Set
    End Property

    Public Property OutlookSyncSchedule() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncSchedule, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncSchedule = value
        End Set
    End Property

    Public Property OutlookSyncContactsAccountManager() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncContactsAccountManager, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncContactsAccountManager = value
        End Set
    End Property

    Public Property OutlookSyncScheduleCompleted() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncScheduleCompleted, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncScheduleCompleted = value
        End Set
    End Property

    Public Property OutlookSyncCallsCompleted() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncCallsCompleted, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncCallsCompleted = value
        End Set
    End Property

    Public Property OutlookSyncToDosCompleted() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncToDosCompleted, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncToDosCompleted = value
        End Set
    End Property

    Public Property OutlookSyncEmail() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncEmail, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncEmail = value
        End Set
    End Property

    Public Property OutlookSyncAutoEnabled() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncAutoEnabled, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncAutoEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' The unit of this interval is not fixed by this class. An empty column reads as 0, so code
    ''' that waits this long must handle 0.
    ''' </summary>
    Public Property OutlookSyncInterval() As Integer
        Get
            Return nz(_EmployeeTable.fldOutlookSyncInterval, 0)
        End Get
        Set(ByVal value As Integer)
            _EmployeeTable.fldOutlookSyncInterval = value
        End Set
    End Property

    ''' <summary>
    ''' OutlookSyncTo and OutlookSyncFrom are separate flags, so both, one or neither can be set.
    ''' This class does not pick a direction from them.
    ''' </summary>
    Public Property OutlookSyncTo() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncTo, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncTo = value
        End Set
    End Property

    Public Property OutlookSyncFrom() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncFrom, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncFrom = value
        End Set
    End Property

    Public Property OutlookSyncCategories() As Boolean
        Get
            Return nz(_EmployeeTable.fldOutlookSyncCategories, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOutlookSyncCategories = value
        End Set
    End Property

    ''' <summary>
    ''' A String stored as given. This class does not fill it from the running machine.
    ''' </summary>
    Public Property ComputerName() As String
        Get
            Return nz(_EmployeeTable.fldComputerName, "")
        End Get
        Set(ByVal value As String)
            _EmployeeTable.fldComputerName = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean only. No rate or other field changes when it is set.
    ''' </summary>
    Public Property IsSalary() As Boolean
        Get
            Return nz(_EmployeeTable.fldIsSalary, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldIsSalary = value
        End Set
    End Property

    Public Property AlwaysConnectToQuickBooks() As Boolean
        Get
            Return nz(_EmployeeTable.fldAlwaysConnectToQuickBooks, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldAlwaysConnectToQuickBooks = value
        End Set
    End Property

    ''' <summary>
    ''' Owner, Officer and Statutory are three independent Booleans, so a row can hold any
    ''' combination of them, all three True included.
    ''' </summary>
    Public Property Owner() As Boolean
        Get
            Return nz(_EmployeeTable.fldOwner, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOwner = value
        End Set
    End Property

    Public Property Officer() As Boolean
        Get
            Return nz(_EmployeeTable.fldOfficer, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldOfficer = value
        End Set
    End Property

    Public Property Statutory() As Boolean
        Get
            Return nz(_EmployeeTable.fldStatutory, 0)
        End Get
        Set(ByVal value As Boolean)
            _EmployeeTable.fldStatutory = value
        End Set
    End Property


    ''' <summary>
    ''' Starts with a new, empty tblEmployee, so every property can be used at once. The row belongs
    ''' to no data context until the caller attaches it.
    ''' </summary>
    Public Sub New()
        ' Assigning through the EmployeeTable property keeps construction on the same path as
        ' later row swaps. Each instance built this way gets its own row object, so two such
        ' Employees do not share edits.
        EmployeeTable = New tblEmployee
    End Sub

    ''' <summary>
    ''' The given row is used as is, not copied. Passing Nothing yields an instance whose column
    ''' properties all throw until EmployeeTable is assigned.
    ''' </summary>
    Public Sub New(ByVal Employee_Table As tblEmployee)
        ' Two Employee objects made from the same row share it, so a write through one is seen
        ' through the other. HasChanged is still tracked separately on each.
        EmployeeTable = Employee_Table
    End Sub

    ''' <summary>
    ''' Reads the logged-in employee's ID from the current Windows user's registry hive. It does not
    ''' use this instance's row, so the result does not depend on which employee this object wraps.
    ''' </summary>
    Public Function GetCurrentEmployeeID() As Integer
        ' Declared before the Try so the Finally block can close it. The Try is entered only after
        ' OpenSubKey returns and the Nothing check passes, so Finally does not run on a Nothing
        ' key.
        Dim reg As Microsoft.Win32.RegistryKey
        ' OpenSubKey with only a path opens the key read-only. It returns Nothing if the key does
        ' not exist.
        reg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Dormetro\SecAttr")
        ' A missing key gives 0, the same value returned when the key exists without an EmployeeID
        ' value. Callers cannot tell the two cases apart and must treat 0 as "no employee".
        If reg Is Nothing Then Return 0
        ' GetValue returns the default 0 when the value name is missing. Any other stored value is
        ' converted to Integer on return, so a non-numeric string there throws
        ' InvalidCastException.
        Try
            ' The conversion to Integer happens inside the Try, so the key is closed even when it
            ' throws. A DWORD value of 17 comes back as 17, and a string value "17" also converts
            ' to 17.
            Return reg.GetValue("EmployeeID", 0)
        Finally
            ' Close runs on every exit from the Try, normal or by exception, and releases the
            ' handle opened above. The value has already been converted by then.
            reg.Close()
        End Try
    End Function

End Class
