''' <summary>
''' Wraps one tblFamilyInfo row. All state lives in FamilyInfoTable, and each property reads or
''' writes one field of it. The getters go through Utility.nz, so callers get 0, "" or
''' Utility.NullDate in place of a missing value.
''' </summary>
Public Class ContactDependant

    ''' <summary>
    ''' The single store for the whole object. No property keeps its own copy of a value, so
    ''' whatever row this holds is what every getter reads and every setter writes.
    ''' </summary>
    Private _FamilyInfoTable As tblFamilyInfo
    Public Sub New()
        ' A parameterless instance starts on a freshly constructed row, so the object can be
        ' filled through its setters without a row being supplied first.
        FamilyInfoTable = New tblFamilyInfo()
    End Sub

    Public Sub New(ByVal famTable As tblFamilyInfo)
        ' famTable is stored as given, with no check for Nothing. Every property dereferences
        ' FamilyInfoTable, so a usable row must be in place before the first get or set.
        FamilyInfoTable = famTable
    End Sub
    ''' <summary>
    ''' Assigning a new row here redirects every property at once, because none of them caches a
    ''' value. Nothing carries over from the previous row.
    ''' </summary>
    Public Property FamilyInfoTable() As tblFamilyInfo
        Get
            Return _FamilyInfoTable
        End Get
        Set(ByVal value As tblFamilyInfo)
            _FamilyInfoTable = value
        End Set
    End Property
    Public Property FamilyInfoID() As Integer
        Get
            ' A missing ID reads as 0, so 0 is the only sign here that the row has no ID. The
            ' getter cannot tell a stored 0 from a missing value.
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyInfoID, 0)
        End Get
        Set(ByVal Value As Integer)
            ' Value is stored as given, so writing 0 leaves the row reading back the same as one
            ' whose ID was never set.
            Me.FamilyInfoTable.fldFamilyInfoID = Value
        End Set
    End Property
   
    Public Property ContactID() As Integer
        Get
            ' This ties the row to a contact by number only. The class holds no contact object and
            ' performs no lookup, so a wrong number is stored and returned unchanged.
            Return Utility.nz(Me.FamilyInfoTable.fldContactID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldContactID = Value
        End Set
    End Property
    
    Public Property RelationshipTypeID() As Integer
        Get
            ' RelationshipTypeID and RelationshipID read two separate fields,
            ' fldRelationshipTypeID and fldRelationshipID. Writing one never changes the other,
            ' and each reads 0 when missing.
            Return Utility.nz(Me.FamilyInfoTable.fldRelationshipTypeID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldRelationshipTypeID = Value
        End Set
    End Property
    
    Public Property FirstName() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldFirstName, "")
        End Get
        Set(ByVal Value As String)
            ' Strings are stored exactly as passed. Setting "" and leaving the field missing
            ' therefore both read back as "" through the getter.
            Me.FamilyInfoTable.fldFirstName = Value
        End Set
    End Property
    
    Public Property LastName() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldLastName, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldLastName = Value
        End Set
    End Property
    Public ReadOnly Property FullName() As String
        Get
            ' Joins the two name getters with one space, then trims the ends so a missing part
            ' leaves no stray space. For example, FirstName "Ann" with LastName "" gives "Ann "
            ' and then "Ann". Both empty give " " and then "". MiddleInitial and Salutation are
            ' left out, and spaces inside either name are kept.
            Return Trim(Me.FirstName & " " & Me.LastName)
        End Get
    End Property
    
    Public Property SSN() As String
        Get
            ' Held and returned as plain text with no formatting or validation in this class, so
            ' dashes or other characters come back exactly as they were set.
            Return Utility.nz(Me.FamilyInfoTable.fldSocialSecurityNum, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldSocialSecurityNum = Value
        End Set
    End Property
    
    Public Property WorkPhone() As String
        Get
            ' WorkPhone and WorkPhoneExt are separate text fields. No property here combines them,
            ' and the same holds for HomePhone, FaxNumber, PagerNumber and MobileNumber.
            Return Utility.nz(Me.FamilyInfoTable.fldWorkPhone, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldWorkPhone = Value
        End Set
    End Property
    
    Public Property WorkPhoneExt() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldWorkPhoneExt, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldWorkPhoneExt = Value
        End Set
    End Property
    
    
    ''' <summary>
    ''' Like every Date property here, the getter falls back to Utility.NullDate and the setter
    ''' stores Value as given. Date is a value type, so assigning Nothing stores 1/1/0001 rather
    ''' than clearing the field. These properties have no way to clear a date.
    ''' </summary>
    Public Property BirthDate() As Date
        Get
            ' An unset birth date can be detected by comparing the result with Utility.NullDate. A
            ' stored date equal to that value reads the same way.
            Return Utility.nz(Me.FamilyInfoTable.fldBirthDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldBirthDate = Value
        End Set
    End Property
             
    Public Property FaxNumber() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldFaxNumber, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFaxNumber = Value
        End Set
    End Property
    
    Public Property PagerNumber() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldPagerNumber, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldPagerNumber = Value
        End Set
    End Property
    
    Public Property MobileNumber() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldMobileNumber, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldMobileNumber = Value
        End Set
    End Property
    
    Public Property Email() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldEmail, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldEmail = Value
        End Set
    End Property
    
    Public Property Notes() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldNotes, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldNotes = Value
        End Set
    End Property
    
    Public Property ProfessionID() As Integer
        Get
            ' A numeric key that reads 0 when missing. No profession text is kept here, and
            ' Occupation is a separate string field that this property never touches.
            Return Utility.nz(Me.FamilyInfoTable.fldProfessionID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldProfessionID = Value
        End Set
    End Property
    
    Public Property AddressLine1() As String
        Get
            ' The three address lines map to fldFamilyAddressLine1, fldFamilyAddressLine2 and
            ' fldAddressLine3. The third field name has no Family prefix, so renaming the row's
            ' fields must follow each mapping separately.
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyAddressLine1, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFamilyAddressLine1 = Value
        End Set
    End Property
    
    Public Property AddressLine2() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyAddressLine2, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFamilyAddressLine2 = Value
        End Set
    End Property
    
    Public Property City() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyCity, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFamilyCity = Value
        End Set
    End Property
    
    Public Property State() As Integer
        Get
            ' State is an Integer, unlike City and ZipCode, which are strings. It holds a number
            ' and reads 0 when missing.
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyState, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldFamilyState = Value
        End Set
    End Property
    
    Public Property ZipCode() As String
        Get
            ' ZipCode is text, so a value such as "02134" keeps its leading zero. WorkZip further
            ' down does not.
            Return Utility.nz(Me.FamilyInfoTable.fldFamilyZipCode, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFamilyZipCode = Value
        End Set
    End Property
    
    Public Property Salutation() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldFamilySalutation, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldFamilySalutation = Value
        End Set
    End Property
    
    Public Property Custom1() As String
        Get
            ' Custom1 through Custom4 map one-to-one onto fldCustom1 through fldCustom4, each
            ' reading "" when missing. The class gives them no meaning or format.
            Return Utility.nz(Me.FamilyInfoTable.fldCustom1, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldCustom1 = Value
        End Set
    End Property
    
    Public Property Custom2() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldCustom2, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldCustom2 = Value
        End Set
    End Property
    
    Public Property Custom3() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldCustom3, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldCustom3 = Value
        End Set
    End Property
    
    Public Property Custom4() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldCustom4, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldCustom4 = Value
        End Set
    End Property
    
    Public Property HomePhone() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldHomePhone, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldHomePhone = Value
        End Set
    End Property
    Public Property AddressLine3() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldAddressLine3, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldAddressLine3 = Value
        End Set
    End Property
    Public Property RelationshipID() As Integer
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldRelationshipID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldRelationshipID = Value
        End Set
    End Property
    Public Property Country() As String
        Get
            ' Country is free text, whereas State and WorkState are integers, so the address parts
            ' of this row are not all stored the same way.
            Return Utility.nz(Me.FamilyInfoTable.fldCountry, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldCountry = Value
        End Set
    End Property
    Public Property MiddleInitial() As String
        Get
            ' No length check is made here, so more than one character can be stored. FullName
            ' does not include this value.
            Return Utility.nz(Me.FamilyInfoTable.fldMiddleInitial, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldMiddleInitial = Value
        End Set
    End Property
    Public Property Employer() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldEmployer, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldEmployer = Value
        End Set
    End Property
    Public Property WorkAddress() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldWorkAddress, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldWorkAddress = Value
        End Set
    End Property
    Public Property WorkSuite() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldWorkSuite, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldWorkSuite = Value
        End Set
    End Property
    Public Property WorkCity() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldWorkCity, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldWorkCity = Value
        End Set
    End Property
    Public Property WorkState() As Integer
        Get
            ' WorkState reads fldWorkStateID; the property name and field name differ.
            Return Utility.nz(Me.FamilyInfoTable.fldWorkStateID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldWorkStateID = Value
        End Set
    End Property
    Public Property WorkZip() As Integer
        Get
            ' WorkZip is an Integer, so a ZIP entered as 02134 is held and returned as 2134, and a
            ' missing value reads as 0.
            Return Utility.nz(Me.FamilyInfoTable.fldWorkZip, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldWorkZip = Value
        End Set
    End Property
    Public Property Occupation() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldOccupation, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldOccupation = Value
        End Set
    End Property
    Public Property DriversLicense() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldDriverLicense, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldDriverLicense = Value
        End Set
    End Property
    Public Property DriversLicenseIssueDate() As Date
        Get
            ' The issue and expiration dates are independent fields. Nothing here checks that
            ' expiration falls after issue, and the same holds for the passport and green card
            ' date pairs.
            Return Utility.nz(Me.FamilyInfoTable.fldDriverLicenseIssueDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldDriverLicenseIssueDate = Value
        End Set
    End Property
    Public Property DriversLicenseExpiration() As Date
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldDriverLicenseExpDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldDriverLicenseExpDate = Value
        End Set
    End Property
    Public Property DriversLicenseIssuingEntity() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldDriverLicenseIssuingEntity, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldDriverLicenseIssuingEntity = Value
        End Set
    End Property
    Public Property Passport() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldPassport, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldPassport = Value
        End Set
    End Property
    Public Property PassportIssueDate() As Date
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldPassportIssueDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldPassportIssueDate = Value
        End Set
    End Property
    Public Property PassportExpiration() As Date
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldPassportExpDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldPassportExpDate = Value
        End Set
    End Property
    Public Property PassportIssuingEntity() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldPassportIssuingEntity, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldPassportIssuingEntity = Value
        End Set
    End Property
    Public Property GreenCard() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldGreenCard, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldGreenCard = Value
        End Set
    End Property
    Public Property GreenCardIssueDate() As Date
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldGreenCardIssueDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldGreenCardIssueDate = Value
        End Set
    End Property
    Public Property GreenCardExpiration() As Date
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldGreenCardExpDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldGreenCardExpDate = Value
        End Set
    End Property
    Public Property GreenCardIssuingEntity() As String
        Get
            Return Utility.nz(Me.FamilyInfoTable.fldGreenCardIssuingEntity, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldGreenCardIssuingEntity = Value
        End Set
    End Property
    Public Property Gender() As Integer
        Get
            ' A numeric code that reads 0 when missing. A stored 0 cannot be told apart from a
            ' missing value.
            Return Utility.nz(Me.FamilyInfoTable.fldGender, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldGender = Value
        End Set
    End Property
    Public Property Audit() As String
        Get
            ' Written only through this setter. The class never sets Audit itself, so it changes
            ' only when a caller assigns it.
            Return Utility.nz(Me.FamilyInfoTable.fldAudit, "")
        End Get
        Set(ByVal Value As String)
            Me.FamilyInfoTable.fldAudit = Value
        End Set
    End Property
    ''' <summary>
    ''' Falls back to Utility.NullDate like the other dates, so a row that was never stamped reads
    ''' as that value rather than failing.
    ''' </summary>
    Public Property ModifiedDate() As Date
        Get
            ' No other property updates this field when a value changes. ModifiedDate and
            ' ModifiedBy change only when a caller sets them.
            Return Utility.nz(Me.FamilyInfoTable.fldModifiedDate, Utility.NullDate)
        End Get
        Set(ByVal Value As Date)
            Me.FamilyInfoTable.fldModifiedDate = Value
        End Set
    End Property
    Public Property ModifiedBy() As Integer
        Get
            ' An Integer that reads 0 when no value is stored, so 0 cannot be told apart from a
            ' missing modifier.
            Return Utility.nz(Me.FamilyInfoTable.fldModifiedBy, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.FamilyInfoTable.fldModifiedBy = Value
        End Set
    End Property
End Class
