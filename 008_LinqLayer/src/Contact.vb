Imports System.Data.Linq
Imports System.Linq
Imports System.Threading

''' <summary>
''' Wraps one tblContact row. Each redirect property reads a column, mapping Null to a default, and
''' writes straight to the row while setting HasChanged. Nothing in this class submits changes; the
''' row is saved only through whatever DataContext it belongs to.
''' </summary>
Public Class Contact
    ''' <summary>
    ''' Both constructors assign this field, so it is Nothing only if a caller sets ContactTable to
    ''' Nothing. Every redirect property dereferences it and would then throw
    ''' NullReferenceException.
    ''' </summary>
    Dim _ContactTable As tblContact
    ''' <summary>
    ''' _AltContacts and _Dependants are filled once, by the tblContact constructor. _Relationships
    ''' is cleared and filled again on every read of Relationships.
    ''' </summary>
    Dim _AltContacts As New List(Of AltContact)
    ''' <summary>
    ''' Holds the list built by the most recent read of Relationships. The getter reuses this same
    ''' List object on every read, so it changes only when a caller assigns a different list through
    ''' the setter.
    ''' </summary>
    Dim _Relationships As New List(Of ContactRelationship)
    ''' <summary>
    ''' Gets one wrapper per tblFamilyInfos row of the row passed to the constructor. A Contact made
    ''' with New() keeps the empty list from this initializer.
    ''' </summary>
    Dim _Dependants As New List(Of ContactDependant)
    ''' <summary>
    ''' Starts False, but both constructors assign ContactTable through its setter, which sets it to
    ''' True. Every new Contact therefore reports HasChanged = True.
    ''' </summary>
    Dim _HasChanged As Boolean = False
    ''' <summary>
    ''' Created here but not started, so IsAlive is False and the first RefreshMe replaces it.
    ''' Because the field is never Nothing, RefreshMe can read IsAlive without a check.
    ''' </summary>
    Dim thread As New Threading.Thread(AddressOf OnRefreshMe)

#Region "Constructors"
    ''' <summary>
    ''' Builds a new empty row that belongs to no context. AltContacts and Dependants stay empty.
    ''' While fldContactID holds no value, ContactID reads 0, and Relationships and GetBillingGroup
    ''' then query with 0.
    ''' </summary>
    Public Sub New()
        ' Assigning through the property rather than _ContactTable is what sets HasChanged.
        ContactTable = New tblContact
    End Sub

 ''' <summary>
 ''' C must not be Nothing. Walking its associations can load the child rows through C's
 ''' DataContext, so that context must still be open unless the children were already loaded.
 ''' </summary>
 Public Sub New(ByVal C As tblContact)
        ' This assignment must come first because both loops below read the associations through
        ' ContactTable. It also sets HasChanged, so a row just loaded from the database already
        ' reports a change.
        ContactTable = C
        ' Goes through the property getter, so it empties whichever list object AltContacts holds
        ' at this moment. For a brand-new object that is the list from the field initializer.
        AltContacts.Clear()
        ' Each child row gets its own wrapper in a separate List. Rows added to tblAltContacts
        ' later do not appear in AltContacts.
        For Each A As tblAltContact In ContactTable.tblAltContacts
            ' Each tblAltContact row is passed to the AltContact constructor. If the association
            ' has no rows, no wrapper is made and AltContacts keeps a count of 0.
            Dim AC As New AltContact(A)
            ' Added through the getter, so the items go into the same list that AltContacts later
            ' returns. Example: a row with two tblAltContacts gives a list of two, in the order
            ' the association returned them.
            AltContacts.Add(AC)
        Next
        ' Cleared through the property getter rather than the field, so this empties the list
        ' object Dependants holds at this moment, just as the AltContacts step above does.
        Dependants.Clear()
        ' One ContactDependant is made per tblFamilyInfos row, in the order the association
        ' returns them.
        For Each D As tblFamilyInfo In ContactTable.tblFamilyInfos
            ' A tblContact with no tblFamilyInfos rows leaves Dependants as an empty list, not
            ' Nothing, so callers can loop over it without a check.
            Dim DC As New ContactDependant(D)
            Dependants.Add(DC)
        Next
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the live list. Adding or removing items does not set HasChanged; only assigning a
    ''' whole list does. After assigning Nothing, reads return Nothing. Nothing in this class writes
    ''' the list back to tblAltContacts.
    ''' </summary>
    Public Shadows Property AltContacts() As List(Of AltContact)
        Get
            ' Returns the field itself, so a caller's Add, Remove or Clear changes what every
            ' later read sees. Nothing here takes a copy.
            Return _AltContacts
        End Get
        Set(ByVal value As List(Of AltContact))
            ' The caller's list object becomes the stored list. Any later change the caller makes
            ' to that same object shows through this property.
            _AltContacts = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Same rules as AltContacts: editing items leaves HasChanged alone, and the list is not
    ''' written back to tblFamilyInfos here.
    ''' </summary>
    Public Shadows Property Dependants() As List(Of ContactDependant)
        Get
            Return _Dependants
        End Get
        Set(ByVal value As List(Of ContactDependant))
            ' After Nothing is assigned, reads return Nothing, so code that loops over Dependants
            ' would then throw unless it checks first.
            _Dependants = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Every read goes back to the database. The getter clears _Relationships and rebuilds it, so a
    ''' list assigned through Set, or changes made to a list returned earlier, are gone after the
    ''' next read.
    ''' </summary>
    Public Property Relationships() As List(Of ContactRelationship)
        Get
            ' Clear acts on whatever list _Relationships holds. After a Set, that is the caller's
            ' own list object, so the caller sees its list emptied and refilled here.
            _Relationships.Clear()
            ' A new context is opened and disposed on each read, so reading this property inside a
            ' loop costs one query per pass. Keep the returned list instead.
            Using db As New OfficeToolsDataContext(GetSQLConnectionString)
                ' Matches rows where this contact is on either side and a different contact is on
                ' the other side, so a row that links a contact to itself is never returned.
                Dim RShips = From tblRelationship In db.tblRelationships _
                                Where ((tblRelationship.fldContact1 = ContactID And tblRelationship.fldContact2 <> ContactID) _
                                        Or (tblRelationship.fldContact2 = ContactID And tblRelationship.fldContact1 <> ContactID)) _
                                                 Or (False)
                ' The query is deferred and runs when this loop starts, inside the Using. Each
                ' ContactRelationship is also built here, while db is still open.
                For Each R As tblRelationship In RShips
                    ' Rows with no relationship type (Null or 0), or with no second contact (Null
                    ' or 0), are skipped before any ContactRelationship is built.
                    If nz(R.fldRelationshipTypeID, 0) <> 0 AndAlso nz(R.fldContact2, 0) <> 0 Then
                        ' RT receives only the row's fldRelationshipID and this Contact, not the
                        ' row R itself. It is created only after both the type check and the
                        ' second-contact check above have passed.
                        Dim RT As New ContactRelationship(R.fldRelationshipID, Me)
                        ' A relationship whose Contact2 comes back as Nothing is dropped without
                        ' notice, so the result can be shorter than the number of matching rows.
                        If RT.Contact2 IsNot Nothing Then
                            ' Reset for each candidate, so a duplicate found for one row does not
                            ' block the next row, which may point to a different contact.
                            Dim blnExists As Boolean = False
                            ' Duplicates are judged only by the other contact's ContactID. If
                            ' two relationships point to the same contact, only the one the
                            ' query returned first is kept. The query has
                            ' no Order By, so the database decides which one that is.
                            For Each CR As ContactRelationship In _Relationships
                                ' Every entry already in the list passed the Nothing check, so
                                ' CR.Contact2 can be dereferenced.
                                If CR.Contact2.ContactID = RT.Contact2.ContactID Then
                                    ' The scan does not stop at the first match. Each candidate is
                                    ' compared with every entry already kept, so 20 matching rows
                                    ' that are all kept cost 0+1+…+19 = 190 comparisons in total.
                                    blnExists = True
                                End If
                            Next
                            ' Example: rows whose other contact has ContactID 7, 9 and 7 give two
                            ' entries, for 7 and 9. The third row finds 7 already in the list and
                            ' is dropped.
                            If blnExists = False Then
                                ' Added while the list is still being filled, so the next
                                ' candidate's scan already sees this entry.
                                _Relationships.Add(RT)
                            End If

                        End If

                    End If
                Next
            End Using
             ' The same list instance is returned on every read, so a reference kept from an
             ' earlier read is changed by the next one.
             Return _Relationships
        End Get
        Set(ByVal value As List(Of ContactRelationship))
            ' The assigned list is stored and HasChanged is set, but the list only lasts until the
            ' next Get, which clears it and refills it from the database.
            _Relationships = value
            ' Do not assign Nothing here. The next Get calls Clear on the field with no Nothing
            ' check and would throw NullReferenceException.
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Replacing the row does not rebuild AltContacts or Dependants; they keep the children of the
    ''' row given to the constructor. Every redirect property reads the new row at once.
    ''' </summary>
    Public Property ContactTable() As tblContact
        Get
            ' Exposes the row itself. A caller that edits its columns directly changes what the
            ' redirect properties read, but that edit does not set HasChanged.
            Return _ContactTable
        End Get
        Set(ByVal value As tblContact)
            ' Only this wrapper's reference changes. Nothing here detaches the old row from its
            ' context or attaches the new row to one.
            _ContactTable = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' An in-memory flag only. Any setter in this class sets it to True, even one that writes the
    ''' value already stored, and nothing here sets it back to False. It is separate from IsDirty,
    ''' which is a column on the row.
    ''' </summary>
    Public ReadOnly Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
    End Property
#End Region

#Region "Redirects"
    ''' <summary>
    ''' All redirect properties follow one pattern. The getter maps a Null column to "", 0, False or
    ''' NullDate. The setter writes the value to the row and sets HasChanged, even when the value
    ''' equals what is already stored.
    ''' </summary>
    Public Shadows Property AccountingLabel() As Boolean
        Get
            ' Null and a stored False both read as False. A later write of False therefore
            ' replaces Null with False in the column.
            Return nz(ContactTable.fldAccountingLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldAccountingLabel = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Plain String column. The getter does no trimming and the setter no length check, unlike
    ''' EmailAddress, which trims on read.
    ''' </summary>
    Public Shadows Property AccountNumber() As String
        Get
            ' A Null column reads as "". Writing that value back stores an empty string, so a
            ' read-then-write turns Null into "".
            Return nz(ContactTable.fldAccountNumber, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldAccountNumber = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' AddressLine1, AddressLine2 and AddressLine3 are three independent columns. Nothing here
    ''' moves lines up when an earlier one is blank.
    ''' </summary>
    Public Shadows Property AddressLine1() As String
        Get
            Return nz(ContactTable.fldAddressLine1, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldAddressLine1 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property AddressLine2() As String
        Get
            Return nz(ContactTable.fldAddressLine2, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldAddressLine2 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property AddressLine3() As String
        Get
            Return nz(ContactTable.fldAddressLine3, "")
        End Get
        Set(ByVal value As String)
            ' Writing "" stores an empty string. Through the getter that reads the same as a Null
            ' column, so callers cannot tell the two apart.
            ContactTable.fldAddressLine3 = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Age has its own column and is not worked out from DOB. Setting DOB leaves Age unchanged, and
    ''' the reverse.
    ''' </summary>
    Public Shadows Property Age() As Integer
        Get
            Return nz(ContactTable.fldAge, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldAge = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property AssignedEmpID() As Integer
        Get
            ' A Null column and a stored 0 both read as 0, so callers cannot tell an unassigned ID
            ' from one set to 0.
            Return nz(ContactTable.fldAssignedEmpID, 0)
        End Get
        Set(ByVal value As Integer)
            ' Only the number is stored. Nothing here checks that an employee with this ID exists.
            ContactTable.fldAssignedEmpID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each write replaces the whole text. Nothing here appends to what the column held before.
    ''' </summary>
    Public Shadows Property Audit() As String
        Get
            Return nz(ContactTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldAudit = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A Double property. A Null balance and a stored zero both read as 0, so Null comes back as
    ''' 0.0.
    ''' </summary>
    Public Shadows Property BeginningBalance() As Double
        Get
            Return nz(ContactTable.fldBeginningBalance, 0)
        End Get
        Set(ByVal value As Double)
            ContactTable.fldBeginningBalance = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Ben1() As Integer
        Get
            ' Ben1 and Ben2 are separate Integer columns, read and written independently; each
            ' reads 0 when Null.
            Return nz(ContactTable.fldBen1, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBen1 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Ben2() As Integer
        Get
            Return nz(ContactTable.fldBen2, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBen2 = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Other contacts whose BillingContactID equals this contact's ContactID make up its billing
    ''' group, as returned by GetBillingGroup.
    ''' </summary>
    Public Shadows Property BillingContactID() As Integer
        Get
            ' Setting this to another contact's ContactID puts this contact into that contact's
            ' group. Because GetBillingGroup queries the database, the change shows there only
            ' after the row has been saved.
            Return nz(ContactTable.fldBillingContactID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBillingContactID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stores an ID only. Unlike BillingContactID, no method in this class queries by it.
    ''' </summary>
    Public Shadows Property BillingManagerID() As Integer
        Get
            Return nz(ContactTable.fldBillingManagerID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBillingManagerID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' BillingRateTierID and BillingTierID are two separate columns. Writing one leaves the other
    ''' as it was.
    ''' </summary>
    Public Shadows Property BillingRateTierID() As Integer
        Get
            Return nz(ContactTable.fldBillingRateTierID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBillingRateTierID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property BillingTierID() As Integer
        Get
            Return nz(ContactTable.fldBillingTierID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldBillingTierID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property BringDemo() As Boolean
        Get
            Return nz(ContactTable.fldBringDemo, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldBringDemo = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Free text. ContactWorkCity and ContactBankCity keep other cities in their own columns.
    ''' </summary>
    Public Shadows Property City() As String
        Get
            Return nz(ContactTable.fldCity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ClientSince() As Date
        Get
            ' A Null date reads as NullDate. Writing NullDate back stores that date rather than
            ' Null.
            Return nz(ContactTable.fldClientSince, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldClientSince = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CompanyID and CompanyName are stored separately. Setting the ID does not fill in the name,
    ''' and setting the name does not change the ID.
    ''' </summary>
    Public Shadows Property CompanyID() As Integer
        Get
            Return nz(ContactTable.fldCompanyID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldCompanyID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property CompanyName() As String
        Get
            Return nz(ContactTable.fldCompanyName, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCompanyName = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' ComputerServices, NetworkServices and PrinterServices are independent flags. Each reads
    ''' False when Null.
    ''' </summary>
    Public Shadows Property ComputerServices() As Boolean
        Get
            Return nz(ContactTable.fldComputerServices, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldComputerServices = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each ContactBank… property is its own column, and none is derived from another. A full bank
    ''' address has to be set one field at a time.
    ''' </summary>
    Public Shadows Property ContactBankAddress() As String
        Get
            Return nz(ContactTable.fldContactBankAddress, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankAddress = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactBankBranch() As String
        Get
            Return nz(ContactTable.fldContactBankBranch, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankBranch = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactBankCity() As String
        Get
            Return nz(ContactTable.fldContactBankCity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankCity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactBankExt() As String
        Get
            Return nz(ContactTable.fldContactBankExt, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankExt = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The bank's phone, extension and fax are three separate text columns. An extension typed into
    ''' the phone text stays in the phone column.
    ''' </summary>
    Public Shadows Property ContactBankFax() As String
        Get
            Return nz(ContactTable.fldContactBankFax, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankFax = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactBankName() As String
        Get
            Return nz(ContactTable.fldContactBankName, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankName = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactBankPhone() As String
        Get
            Return nz(ContactTable.fldContactBankPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactBankPhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer ID, while ContactBankCity is text; a Null reads as 0.
    ''' </summary>
    Public Shadows Property ContactBankStateID() As Integer
        Get
            Return nz(ContactTable.fldContactBankStateID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactBankStateID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Held as an Integer, so leading zeros are lost: a code written as 02134 is stored and read
    ''' back as 2134. ZipCode, by contrast, is a String.
    ''' </summary>
    Public Shadows Property ContactBankZipCode() As Integer
        Get
            Return nz(ContactTable.fldContactBankZipCode, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactBankZipCode = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactEmployer() As String
        Get
            Return nz(ContactTable.fldContactEmployer, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactEmployer = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactExperience() As String
        Get
            Return nz(ContactTable.fldContactExperience, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactExperience = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Read-only here. Relationships and GetBillingGroup both query by this value, and a Null
    ''' column reads as 0.
    ''' </summary>
    Public ReadOnly Property ContactID() As Integer
        Get
            Return nz(ContactTable.fldContactID, 0)
        End Get
    End Property

    ''' <summary>
    ''' An Integer property. Where the caller's code allows implicit conversion, a Double such as
    ''' 1234.56 is rounded to 1235 before the setter runs.
    ''' </summary>
    Public Shadows Property ContactIncome() As Integer
        Get
            Return nz(ContactTable.fldContactIncome, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactIncome = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Not computed from ContactIncome and ContactSpouseIncome. It is its own column and has to be
    ''' set on its own.
    ''' </summary>
    Public Shadows Property ContactJointIncome() As Integer
        Get
            Return nz(ContactTable.fldContactJointIncome, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactJointIncome = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactLifeInsurance() As Integer
        Get
            Return nz(ContactTable.fldContactLifeInsurance, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactLifeInsurance = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Integer, so the largest amount it can hold is 2,147,483,647. A larger value overflows in the
    ''' caller's conversion and never reaches the row.
    ''' </summary>
    Public Shadows Property ContactLiquidAssets() As Integer
        Get
            Return nz(ContactTable.fldContactLiquidAssets, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactLiquidAssets = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactLivingTrust() As Boolean
        Get
            Return nz(ContactTable.fldContactLivingTrust, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldContactLivingTrust = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no check here that it is a single character.
    ''' </summary>
    Public Shadows Property ContactMiddleInitial() As String
        Get
            Return nz(ContactTable.fldContactMiddleInitial, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactMiddleInitial = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Integer, like the other income and asset amounts in this group, while BeginningBalance,
    ''' LateChargeFlatFee and TaxPrepFee are Double.
    ''' </summary>
    Public Shadows Property ContactNetWorth() As Integer
        Get
            Return nz(ContactTable.fldContactNetWorth, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactNetWorth = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactObjective() As String
        Get
            Return nz(ContactTable.fldContactObjective, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactObjective = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactSpouseIncome() As Integer
        Get
            Return nz(ContactTable.fldContactSpouseIncome, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactSpouseIncome = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A separate column from ContactTaxBracket. A Null reads as 0, which callers cannot tell from
    ''' a bracket stored as 0.
    ''' </summary>
    Public Shadows Property ContactSpouseTaxBracket() As Integer
        Get
            Return nz(ContactTable.fldContactSpouseTaxBracket, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactSpouseTaxBracket = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactSuppressPennies() As Boolean
        Get
            Return nz(ContactTable.fldContactSuppressPennies, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldContactSuppressPennies = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Integer, so a fractional bracket cannot be held. Through VB's conversion, 22.5 becomes 22
    ''' and 22.6 becomes 23.
    ''' </summary>
    Public Shadows Property ContactTaxBracket() As Integer
        Get
            Return nz(ContactTable.fldContactTaxBracket, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactTaxBracket = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactTypeID() As Integer
        Get
            Return nz(ContactTable.fldContactTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactTypeID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactWorkAddress() As String
        Get
            Return nz(ContactTable.fldContactWorkAddress, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactWorkAddress = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactWorkCity() As String
        Get
            Return nz(ContactTable.fldContactWorkCity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactWorkCity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ContactWorkStateID() As Integer
        Get
            Return nz(ContactTable.fldContactWorkStateID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactWorkStateID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The suite is kept as text in its own column, apart from ContactWorkAddress.
    ''' </summary>
    Public Shadows Property ContactWorkSuite() As String
        Get
            Return nz(ContactTable.fldContactWorkSuite, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactWorkSuite = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Integer, like ContactBankZipCode, so leading zeros are lost in the same way.
    ''' </summary>
    Public Shadows Property ContactWorkZipCode() As Integer
        Get
            Return nz(ContactTable.fldContactWorkZipCode, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldContactWorkZipCode = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Country() As String
        Get
            Return nz(ContactTable.fldCountry, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCountry = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class fills CreatedBy or CreatedDate. Code that creates a contact has to set
    ''' both itself.
    ''' </summary>
    Public Shadows Property CreatedBy() As Integer
        Get
            Return nz(ContactTable.fldCreatedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldCreatedBy = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property CreatedDate() As Date
        Get
            Return nz(ContactTable.fldCreatedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldCreatedDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property CreditHold() As Boolean
        Get
            Return nz(ContactTable.fldCreditHold, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldCreditHold = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Current() As Boolean
        Get
            Return nz(ContactTable.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldCurrent = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Custom1() As Integer
        Get
            ' The column value, or 0 when Null, goes through StripNumber, and an empty result
            ' becomes "0". The string is then converted to Integer on return, which throws if the
            ' text is not a valid Integer or is out of Integer range.
            Dim value As String = StripNumber(nz(ContactTable.fldCustom1, 0))
            ' value is a String, so assigning the number 0 stores the text "0". Example: if
            ' StripNumber returns "", value becomes "0" and the getter returns 0.
            If value = "" Then value = 0
            ' The String-to-Integer conversion happens at this Return, so a conversion exception
            ' comes from this getter, not from StripNumber.
            Return value
        End Get
        Set(ByVal value As Integer)
            ' The setter stores the Integer as given and does not call StripNumber; only reads go
            ' through it.
            ContactTable.fldCustom1 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Custom2() As Integer
        Get
            ' Same conversion as Custom1.
            Dim value As String = StripNumber(nz(ContactTable.fldCustom2, 0))
            If value = "" Then value = 0
            Return value
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldCustom2 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Custom3() As String
        Get
            Return nz(ContactTable.fldCustom3, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCustom3 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Custom4() As String
        Get
            Return nz(ContactTable.fldCustom4, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCustom4 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Custom5() As Integer
        Get
            ' Same conversion as Custom1. Custom3 and Custom4, by contrast, are returned as plain
            ' strings.
            Dim value As String = StripNumber(nz(ContactTable.fldCustom5, 0))
            If value = "" Then value = 0
            Return value
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldCustom5 = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Text, so a customer number written with leading zeros keeps them, unlike the Integer
    ''' zip-code properties.
    ''' </summary>
    Public Shadows Property CustomerNumber() As String
        Get
            Return nz(ContactTable.fldCustomerNumber, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCustomerNumber = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CustServPhone, SalesPhone and TechSupportPhone are three separate text columns, each read as
    ''' "" when Null.
    ''' </summary>
    Public Shadows Property CustServPhone() As String
        Get
            Return nz(ContactTable.fldCustServPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldCustServPhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A Null DOB reads as NullDate. Callers should test for NullDate before working out anything
    ''' from the date.
    ''' </summary>
    Public Shadows Property DOB() As Date
        Get
            Return nz(ContactTable.fldDOB, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldDOB = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property DOI() As Date
        Get
            Return nz(ContactTable.fldDOI, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldDOI = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property DriverLicense() As String
        Get
            Return nz(ContactTable.fldDriverLicense, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldDriverLicense = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Expiry and issue dates are independent columns. Nothing here checks that the expiry date
    ''' falls after the issue date.
    ''' </summary>
    Public Shadows Property DriverLicenseExpDate() As Date
        Get
            Return nz(ContactTable.fldDriverLicenseExpDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldDriverLicenseExpDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property DriverLicenseIssueDate() As Date
        Get
            Return nz(ContactTable.fldDriverLicenseIssueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldDriverLicenseIssueDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property DriverLicenseIssuingEntity() As String
        Get
            Return nz(ContactTable.fldDriverLicenseIssuingEntity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldDriverLicenseIssuingEntity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property EDDNumber() As String
        Get
            Return nz(ContactTable.fldEDDNumber, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldEDDNumber = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property EmailAddress() As String
        Get
            ' Trimmed on read only. The setter stores the value as given, so leading and trailing
            ' spaces stay in the column, and the value read back can be shorter than the one
            ' written.
            Return Trim(nz(ContactTable.fldEmailAddress, ""))
        End Get
        Set(ByVal value As String)
            ContactTable.fldEmailAddress = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property EmployeeID() As Integer
        Get
            Return nz(ContactTable.fldEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldEmployeeID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property EntityTypeID() As Integer
        Get
            Return nz(ContactTable.fldEntityTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldEntityTypeID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' One of several Boolean …Label flags: AccountingLabel, EstimateLabel, OrganizerLabel,
    ''' PayrollLabel, PersonalLabel, SalesTaxReturnLabel and TaxLabel. Each is its own column.
    ''' </summary>
    Public Shadows Property EstimateLabel() As Boolean
        Get
            Return nz(ContactTable.fldEstimateLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldEstimateLabel = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each ExtraPhone number has its own description column. Setting the number leaves its Desc as
    ''' it was.
    ''' </summary>
    Public Shadows Property ExtraPhone1() As String
        Get
            Return nz(ContactTable.fldExtraPhone1, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldExtraPhone1 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ExtraPhone1Desc() As String
        Get
            Return nz(ContactTable.fldExtraPhone1Desc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldExtraPhone1Desc = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ExtraPhone2() As String
        Get
            Return nz(ContactTable.fldExtraPhone2, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldExtraPhone2 = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ExtraPhone2Desc() As String
        Get
            ' VB resolves identifiers without regard to case, so this spelling binds to the same
            ' member whatever its casing.
            Return nz(ContactTable.fldextraPhone2Desc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldextraPhone2Desc = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property FaxPhone() As String
        Get
            Return nz(ContactTable.fldFaxPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldFaxPhone = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property FEIN() As String
        Get
            Return nz(ContactTable.fldFEIN, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldFEIN = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' FirstName, LastName, FormalName and PrintAs are separate columns. None is built from the
    ''' others here.
    ''' </summary>
    Public Shadows Property FirstName() As String
        Get
            Return nz(ContactTable.fldFirstName, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldFirstName = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property FormalName() As String
        Get
            Return nz(ContactTable.fldFormalName, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldFormalName = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A full Date column. A Null reads as NullDate, not as any default year end.
    ''' </summary>
    Public Shadows Property FYEnding() As Date
        Get
            Return nz(ContactTable.fldFYEnding, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldFYEnding = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer code; Null reads as 0. No check here limits which codes are accepted.
    ''' </summary>
    Public Shadows Property Gender() As Integer
        Get
            Return nz(ContactTable.fldGender, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldGender = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property GreenCard() As String
        Get
            Return nz(ContactTable.fldGreenCard, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldGreenCard = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property GreenCardExpDate() As Date
        Get
            Return nz(ContactTable.fldGreenCardExpDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldGreenCardExpDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property GreenCardIssueDate() As Date
        Get
            Return nz(ContactTable.fldGreenCardIssueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldGreenCardIssueDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property GreenCardIssuingEntity() As String
        Get
            Return nz(ContactTable.fldGreenCardIssuingEntity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldGreenCardIssuingEntity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Guarantor() As String
        Get
            Return nz(ContactTable.fldGuarantor, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldGuarantor = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' HomePhone, WorkPhone, MobilePhone, MainPhone, IntPhone and FaxPhone are all separate text
    ''' columns, and no formatting is applied on read or write.
    ''' </summary>
    Public Shadows Property HomePhone() As String
        Get
            Return nz(ContactTable.fldHomePhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldHomePhone = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property IndustryID() As Integer
        Get
            Return nz(ContactTable.fldIndustryID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldIndustryID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property IntPhone() As String
        Get
            Return nz(ContactTable.fldIntPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldIntPhone = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceBillingAddressSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceBillingAddress, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceBillingAddress = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceBalanceDueDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceBalanceDueDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceBalanceDueDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceBillingAddress() As String
        Get
            Return nz(ContactTable.fldInvoiceBillingAddress, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceBillingAddress = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each Invoice...Source property is its own Integer column, kept next to the setting it is
    ''' named after, and reads 0 when Null. No code in this class reads a Source value to choose
    ''' between settings.
    ''' </summary>
    Public Shadows Property InvoiceClosingSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceClosingSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceClosingSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultBalanceDueDesc() As String
        Get
            Return nz(ContactTable.fldinvoiceDefaultBalanceDueDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldinvoiceDefaultBalanceDueDesc = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Independent of InvoiceDefaultUseClosing. Writing the paragraph text does not switch that
    ''' flag on.
    ''' </summary>
    Public Shadows Property InvoiceDefaultClosingParagraph() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultClosingParagraph, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultClosingParagraph = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultDescParagraph() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultDescParagraph, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultDescParagraph = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultDiscountDesc() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultDiscountDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultDiscountDesc = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' An Integer code, read as 0 when Null. Nothing here checks which values are valid.
    ''' </summary>
    Public Shadows Property InvoiceDefaultEmailFormat() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultEmailFormat, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultEmailFormat = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultEmailSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultEmailSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultEmailSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Independent of InvoiceDefaultUseHeader. Setting the header text leaves that flag unchanged.
    ''' </summary>
    Public Shadows Property InvoiceDefaultHeaderParagraph() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultHeaderParagraph, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultHeaderParagraph = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A separate flag from InvoiceDefaultIncludeExpenseNotes. Turning this one off does not turn
    ''' the notes flag off.
    ''' </summary>
    Public Shadows Property InvoiceDefaultIncludeExpense() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultIncludeExpense, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultIncludeExpense = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultIncludeExpenseNotes() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultIncludeExpenseNotes, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultIncludeExpenseNotes = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultIncludeExpenseNotesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultIncludeExpenseNotesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultIncludeExpenseNotesSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The column member is spelled Levelof, with a lower-case o. VB's case-insensitive binding
    ''' makes that spelling make no difference to callers.
    ''' </summary>
    Public Shadows Property InvoiceDefaultLevelOfDetail() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultLevelofDetail, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultLevelofDetail = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultLongWorkCodes() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultLongWorkCodes, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultLongWorkCodes = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPaymentDesc() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultPaymentDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultPaymentDesc = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrevBalanceDesc() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrevBalanceDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultPrevBalanceDesc = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrintAging() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrintAging, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultPrintAging = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrintColumns() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrintColumns, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultPrintColumns = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrintHours() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrintHours, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultPrintHours = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrintPrevBalancePayment() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrintPrevBalancePayment, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultPrintPrevBalancePayment = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultPrintRates() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultPrintRates, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultPrintRates = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultShowSubtotal() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultShowSubtotal, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultShowSubtotal = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' InvoiceDefaultToBeEmailed and InvoiceDefaultToBePrinted are independent, so both, either or
    ''' neither may be True.
    ''' </summary>
    Public Shadows Property InvoiceDefaultToBeEmailed() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultToBeEmailed, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultToBeEmailed = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultToBePrinted() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultToBePrinted, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultToBePrinted = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultTotalLineDesc() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultTotalLineDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultTotalLineDesc = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Its own text column beside InvoiceDefaultTotalLineDesc. Writing one does not copy into the
    ''' other.
    ''' </summary>
    Public Shadows Property InvoiceDefaultTotalLineDescExp() As String
        Get
            Return nz(ContactTable.fldInvoiceDefaultTotalLineDescExp, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldInvoiceDefaultTotalLineDescExp = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultType() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultType, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultType = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A separate column from InvoiceDefaultType; writing one leaves the other unchanged.
    ''' </summary>
    Public Shadows Property InvoiceDefaultTypeNew() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDefaultTypeNew, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDefaultTypeNew = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultUseClosing() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultUseClosing, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultUseClosing = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultUseHeader() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultUseHeader, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultUseHeader = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultUseLetterhead() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultUseLetterHead, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultUseLetterHead = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' InvoiceDefaultUseLetterhead and InvoiceDefaultUseLetterheadGraphic are two flags. Either can
    ''' be True without the other.
    ''' </summary>
    Public Shadows Property InvoiceDefaultUseLetterheadGraphic() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceDefaultUseLetterheadGraphic, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceDefaultUseLetterheadGraphic = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDefaultZeroAmountDesc() As String
        Get
            Return nz(ContactTable.fldinvoiceDefaultZeroAmountDesc, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldinvoiceDefaultZeroAmountDesc = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceDiscountDescSource() As Integer
        Get
            Return nz(ContactTable.fldinvoiceDiscountDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldinvoiceDiscountDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceHeaderSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceHeaderSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceHeaderSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceIncludeExpenseSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceIncludeExpenseSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceIncludeExpenseSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Not the same column as InvoiceDefaultIncludeExpense; the two are read and written
    ''' independently.
    ''' </summary>
    Public Shadows Property InvoiceInlineExpenses() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceInlineExpenses, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceInlineExpenses = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceInlineExpensesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceInlineExpensesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceInlineExpensesSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceLongWorkCodesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceLongWorkCodesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceLongWorkCodesSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePaymentDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePaymentDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePaymentDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrevBalanceDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrevBalanceDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrevBalanceDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintAgingSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintAgingSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintAgingSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintAmounts() As Boolean
        Get
            Return nz(ContactTable.fldInvoicePrintAmounts, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoicePrintAmounts = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintAmountsSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintAmountsSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintAmountsSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintColumnsSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintColumnsSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintColumnsSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintHoursSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintHoursSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintHoursSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintInvoiceNumberSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintInvoiceNumberSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintInvoiceNumberSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintPrevBalancePaymentSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintPrevBalancePaymentSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintPrevBalancePaymentSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintRatesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintRatesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintRatesSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintTimeCardNotes() As Boolean
        Get
            Return nz(ContactTable.fldInvoicePrintTimeCardNotes, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoicePrintTimeCardNotes = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintTimeCardNotesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintTimeCardNotesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintTimeCardNotesSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A separate column from InvoiceDefaultLongWorkCodes; each reads False when Null.
    ''' </summary>
    Public Shadows Property InvoicePrintWorkCodes() As Boolean
        Get
            Return nz(ContactTable.fldInvoicePrintWorkCodes, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoicePrintWorkCodes = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoicePrintWorkCodesSource() As Integer
        Get
            Return nz(ContactTable.fldInvoicePrintWorkCodesSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoicePrintWorkCodesSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceShowSubtotalSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceShowSubtotalSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceShowSubtotalSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceToBePrintedSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceToBePrintedSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceToBePrintedSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceTotalLineDescExpSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceTotalLineDescExpSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceTotalLineDescExpSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceTotalLineDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceTotalLineDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceTotalLineDescSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceTypeSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceTypeSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceTypeSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceUseClosingSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceUseClosingSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceUseClosingSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceUseHeaderSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceUseHeaderSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceUseHeaderSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A separate column from InvoiceDefaultUseLetterheadGraphic; writing one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Shadows Property InvoiceUseLetterheadGraphic() As Boolean
        Get
            Return nz(ContactTable.fldInvoiceUseLetterheadGraphic, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldInvoiceUseLetterheadGraphic = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceUseLetterheadGraphicSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceUseLetterheadGraphicSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceUseLetterheadGraphicSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceUseLetterheadSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceUseLetterheadSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceUseLetterheadSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property InvoiceZeroAmountDescSource() As Integer
        Get
            Return nz(ContactTable.fldInvoiceZeroAmountDescSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldInvoiceZeroAmountDescSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' This property and IsDeleted, IsDirty, IsNew and IsPrivate map to columns without the fld
    ''' prefix; Null reads as False.
    ''' </summary>
    Public Shadows Property IsArchived() As Boolean
        Get
            ' GetBillingGroup does not filter on IsArchived or IsDeleted, so contacts flagged
            ' either way still appear in billing groups.
            Return nz(ContactTable.IsArchived, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.IsArchived = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property IsDeleted() As Boolean
        Get
            Return nz(ContactTable.IsDeleted, False)
        End Get
        Set(ByVal value As Boolean)
            ' Setting this only changes the flag on the row. Nothing in this class removes the row
            ' from its table.
            ContactTable.IsDeleted = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A stored column, separate from HasChanged. Setting it changes the row and also sets
    ''' HasChanged.
    ''' </summary>
    Public Shadows Property IsDirty() As Boolean
        Get
            Return nz(ContactTable.IsDirty, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.IsDirty = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property IsNew() As Boolean
        Get
            ' Neither constructor here sets IsNew, so it holds only what the row holds.
            Return nz(ContactTable.IsNew, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.IsNew = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property IsPrivate() As Boolean
        Get
            Return nz(ContactTable.IsPrivate, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.IsPrivate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property LastName() As String
        Get
            Return nz(ContactTable.fldLastName, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldLastName = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The LateCharge properties come in setting and Source pairs, like the Invoice ones, and each
    ''' half is its own column.
    ''' </summary>
    Public Shadows Property LateChargeDescription() As String
        Get
            Return nz(ContactTable.fldLateChargeDescription, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldLateChargeDescription = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property LateChargeDescriptionSource() As Integer
        Get
            Return nz(ContactTable.fldLateChargeDescriptionSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldLateChargeDescriptionSource = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property LateChargeEnable() As Boolean
        Get
            Return nz(ContactTable.fldLateChargeEnable, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldLateChargeEnable = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property LateChargeEnableSource() As Integer
        Get
            Return nz(ContactTable.fldLateChargeEnableSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldLateChargeEnableSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A Double, and this class does no rounding to cents, so a value such as 12.345 is written as
    ''' given.
    ''' </summary>
    Public Shadows Property LateChargeFlatFee() As Double
        Get
            Return nz(ContactTable.fldLateChargeFlatFee, 0)
        End Get
        Set(ByVal value As Double)
            ContactTable.fldLateChargeFlatFee = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' No range check is made here. A negative or very large rate is written unchanged.
    ''' </summary>
    Public Shadows Property LateChargeInterestRate() As Double
        Get
            Return nz(ContactTable.fldLateChargeInterestRate, 0)
        End Get
        Set(ByVal value As Double)
            ContactTable.fldLateChargeInterestRate = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' An Integer code, read as 0 when Null. No check ties it to LateChargeFlatFee or
    ''' LateChargeInterestRate.
    ''' </summary>
    Public Shadows Property LateChargeType() As Integer
        Get
            Return nz(ContactTable.fldLateChargeType, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldLateChargeType = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property LateChargeTypeSource() As Integer
        Get
            Return nz(ContactTable.fldLateChargeTypeSource, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldLateChargeTypeSource = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from MainPhone. Setting a new phone does not clear an old extension.
    ''' </summary>
    Public Shadows Property MainExtension() As String
        Get
            Return nz(ContactTable.fldMainExtension, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldMainExtension = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property MainPhone() As String
        Get
            Return nz(ContactTable.fldMainPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldMainPhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Text here, whereas Gender is an Integer code.
    ''' </summary>
    Public Shadows Property MaritalStatus() As String
        Get
            Return nz(ContactTable.fldMaritalStatus, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldMaritalStatus = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other …Label properties, which are Boolean, MarketingLabel is a String, so its
    ''' Null reads as "" rather than False.
    ''' </summary>
    Public Shadows Property MarketingLabel() As String
        Get
            Return nz(ContactTable.fldMarketingLabel, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldMarketingLabel = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property MobilePhone() As String
        Get
            Return nz(ContactTable.fldMobilePhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldMobilePhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Not updated when other properties change. A caller saving edits has to set ModifiedBy and
    ''' ModifiedDate itself.
    ''' </summary>
    Public Shadows Property ModifiedBy() As Integer
        Get
            Return nz(ContactTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldModifiedBy = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ModifiedDate() As Date
        Get
            Return nz(ContactTable.fldModifiedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldModifiedDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property NetworkServices() As Boolean
        Get
            Return nz(ContactTable.fldNetworkServices, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldNetworkServices = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each set replaces the whole text. To append, a caller must read Notes, add the new text and
    ''' write the combined value back.
    ''' </summary>
    Public Shadows Property Notes() As String
        Get
            Return nz(ContactTable.fldNotes, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldNotes = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Occupation() As String
        Get
            Return nz(ContactTable.fldOccupation, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldOccupation = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property OrganizerLabel() As Boolean
        Get
            Return nz(ContactTable.fldOrganizerLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldOrganizerLabel = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property OwnerID() As Integer
        Get
            Return nz(ContactTable.fldOwnerID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldOwnerID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Pager() As String
        Get
            Return nz(ContactTable.fldPager, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldPager = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Passport() As String
        Get
            Return nz(ContactTable.fldPassport, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldPassport = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Like the driver licence and green card pairs, expiry and issue dates are independent, with
    ''' no ordering check.
    ''' </summary>
    Public Shadows Property PassportExpDate() As Date
        Get
            Return nz(ContactTable.fldPassportExpDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldPassportExpDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PassportIssueDate() As Date
        Get
            Return nz(ContactTable.fldPassportIssueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ContactTable.fldPassportIssueDate = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PassportIssuingEntity() As String
        Get
            Return nz(ContactTable.fldPassportIssuingEntity, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldPassportIssuingEntity = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PaymentTermID() As Integer
        Get
            Return nz(ContactTable.fldPaymentTermID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldPaymentTermID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PayrollLabel() As Boolean
        Get
            Return nz(ContactTable.fldPayrollLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldPayrollLabel = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PersonalLabel() As Boolean
        Get
            Return nz(ContactTable.fldPersonalLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldPersonalLabel = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PrintAs() As String
        Get
            Return nz(ContactTable.fldPrintAs, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldPrintAs = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PrinterServices() As Boolean
        Get
            Return nz(ContactTable.fldPrinterServices, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldPrinterServices = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The stored setting; InvoicePrintInvoiceNumberSource beside it is a separate column.
    ''' </summary>
    Public Shadows Property PrintInvoiceNumber() As Boolean
        Get
            Return nz(ContactTable.fldPrintInvoiceNumber, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldPrintInvoiceNumber = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' ProductLine1ID, ProductLine2ID and ProductLine3ID are independent. Nothing here stops the
    ''' same ID from sitting in two slots.
    ''' </summary>
    Public Shadows Property ProductLine1ID() As Integer
        Get
            Return nz(ContactTable.fldProductLine1ID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldProductLine1ID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ProductLine2ID() As Integer
        Get
            Return nz(ContactTable.fldProductLine2ID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldProductLine2ID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ProductLine3ID() As Integer
        Get
            Return nz(ContactTable.fldProductLine3ID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldProductLine3ID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ProfessionID() As Integer
        Get
            Return nz(ContactTable.fldProfessionID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldProfessionID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property PurchasingInfo() As String
        Get
            Return nz(ContactTable.fldPurchasingInfo, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldPurchasingInfo = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Its own column, separate from both IsDirty and HasChanged; setting it does not affect either
    ''' of them.
    ''' </summary>
    Public Shadows Property QBDirty() As Boolean
        Get
            Return nz(ContactTable.fldQBDirty, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldQBDirty = value
            ' This setter, like every other one here, sets HasChanged. A QBDirty write leaves
            ' IsDirty unchanged.
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Held as text and written as given. No comparison with the previous value is made here.
    ''' </summary>
    Public Shadows Property QBEditSequence() As String
        Get
            Return nz(ContactTable.fldQBEditSequence, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldQBEditSequence = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property QBErrorDescription() As String
        Get
            Return nz(ContactTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldQBErrorDescription = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A Null reads as "", so callers cannot tell an empty ID from a missing one through this
    ''' property.
    ''' </summary>
    Public Shadows Property QBListID() As String
        Get
            Return nz(ContactTable.fldQBListID, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldQBListID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' An Integer ID with no lookup here. A reading of 0 may mean Null or a stored 0.
    ''' </summary>
    Public Shadows Property ReferredBy() As Integer
        Get
            Return nz(ContactTable.fldReferredBy, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldReferredBy = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A column on the contact row itself. The Relationships property ignores it and reads
    ''' tblRelationships instead.
    ''' </summary>
    Public Shadows Property RelationshipID() As Integer
        Get
            Return nz(ContactTable.fldRelationshipID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldRelationshipID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Not the value Relationships checks. That getter tests fldRelationshipTypeID on each
    ''' tblRelationship row, not this column.
    ''' </summary>
    Public Shadows Property RelationshipTypeID() As Integer
        Get
            Return nz(ContactTable.fldRelationshipTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldRelationshipTypeID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property ReviewEstimates() As Boolean
        Get
            Return nz(ContactTable.fldReviewEstimates, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldReviewEstimates = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property SalesPhone() As String
        Get
            Return nz(ContactTable.fldSalesPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldSalesPhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no range check or scaling here.
    ''' </summary>
    Public Shadows Property SalesTaxPercentage() As Double
        Get
            Return nz(ContactTable.fldSalesTaxPercentage, 0)
        End Get
        Set(ByVal value As Double)
            ContactTable.fldSalesTaxPercentage = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property SalesTaxReturnLabel() As Boolean
        Get
            Return nz(ContactTable.fldSalesTaxReturnLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldSalesTaxReturnLabel = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Salutation() As String
        Get
            Return nz(ContactTable.fldSalutation, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldSalutation = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Independent of BringDemo; both can be True at once.
    ''' </summary>
    Public Shadows Property SendDemo() As Boolean
        Get
            Return nz(ContactTable.fldSendDemo, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldSendDemo = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Kept as text exactly as given. No format check is made in this class.
    ''' </summary>
    Public Shadows Property SocialSecurityNum() As String
        Get
            Return nz(ContactTable.fldSocialSecurityNum, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldSocialSecurityNum = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property SpeedDial() As String
        Get
            Return nz(ContactTable.fldSpeedDial, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldSpeedDial = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A number only. Setting it does not set a matching SpouseID on the other contact's row.
    ''' </summary>
    Public Shadows Property SpouseID() As Integer
        Get
            Return nz(ContactTable.fldSpouseID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldSpouseID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' State and StateID map to different columns; setting one leaves the other unchanged.
    ''' </summary>
    Public Shadows Property State() As Integer
        Get
            Return nz(ContactTable.fldState, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldState = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property StateBoardNumber() As String
        Get
            Return nz(ContactTable.fldStateBoardNumber, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldStateBoardNumber = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property StateID() As Integer
        Get
            Return nz(ContactTable.fldStateID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldStateID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property SyncEmployeeID() As Integer
        Get
            Return nz(ContactTable.fldSyncEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.fldSyncEmployeeID = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' SyncToOutlook and SyncToQuickBooks are separate flags, and this class performs no sync
    ''' itself.
    ''' </summary>
    Public Shadows Property SyncToOutlook() As Boolean
        Get
            Return nz(ContactTable.fldSyncToOutlook, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldSyncToOutlook = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property SyncToQuickBooks() As Boolean
        Get
            Return nz(ContactTable.fldSyncToQuickBooks, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldSyncToQuickBooks = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property TaxLabel() As Boolean
        Get
            Return nz(ContactTable.fldTaxLabel, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldTaxLabel = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A Double, while the income and net-worth amounts are Integer.
    ''' </summary>
    Public Shadows Property TaxPrepFee() As Double
        Get
            Return nz(ContactTable.fldTaxPrepFee, 0)
        End Get
        Set(ByVal value As Double)
            ContactTable.fldTaxPrepFee = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property TechSupportPhone() As String
        Get
            Return nz(ContactTable.fldTechSupportPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldTechSupportPhone = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property Title() As String
        Get
            Return nz(ContactTable.fldTitle, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldTitle = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' UD1Label to UD8Label are eight independent Boolean columns, each reading False when Null.
    ''' </summary>
    Public Shadows Property UD1Label() As Boolean
        Get
            Return nz(ContactTable.fldUD1Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD1Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD2Label() As Boolean
        Get
            Return nz(ContactTable.fldUD2Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD2Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD3Label() As Boolean
        Get
            Return nz(ContactTable.fldUD3Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD3Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD4Label() As Boolean
        Get
            Return nz(ContactTable.fldUD4Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD4Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD5Label() As Boolean
        Get
            Return nz(ContactTable.fldUD5Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD5Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD6Label() As Boolean
        Get
            Return nz(ContactTable.fldUD6Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD6Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD7Label() As Boolean
        Get
            Return nz(ContactTable.fldUD7Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD7Label = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property UD8Label() As Boolean
        Get
            Return nz(ContactTable.fldUD8Label, False)
        End Get
        Set(ByVal value As Boolean)
            ContactTable.fldUD8Label = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Settable, unlike ContactID, and backed by a different column.
    ''' </summary>
    Public Shadows Property UniqueID() As Integer
        Get
            ' Reads the UniqueID column, which has no fld prefix, not fldContactID. Its value can
            ' therefore differ from ContactID.
            Return nz(ContactTable.UniqueID, 0)
        End Get
        Set(ByVal value As Integer)
            ContactTable.UniqueID = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property WebAddress() As String
        Get
            Return nz(ContactTable.fldWebAddress, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldWebAddress = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same column as ContactWorkAddress, so a change through either one shows
    ''' in both.
    ''' </summary>
    Public Shadows Property WorkAddress() As String
        Get
            Return nz(ContactTable.fldContactWorkAddress, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldContactWorkAddress = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Separate from WorkPhone and from MainExtension. Setting one leaves the others unchanged.
    ''' </summary>
    Public Shadows Property WorkExtension() As String
        Get
            Return nz(ContactTable.fldWorkExtension, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldWorkExtension = value
            _HasChanged = True
        End Set
    End Property

    Public Shadows Property WorkPhone() As String
        Get
            Return nz(ContactTable.fldWorkPhone, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldWorkPhone = value
            _HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Text, unlike the Integer work and bank zip codes, so leading zeros and ZIP+4 hyphens are
    ''' kept.
    ''' </summary>
    Public Shadows Property ZipCode() As String
        Get
            Return nz(ContactTable.fldZipCode, "")
        End Get
        Set(ByVal value As String)
            ContactTable.fldZipCode = value
            _HasChanged = True
        End Set
    End Property

#End Region

#Region "Refresh Methods"
    ''' <summary>
    ''' Starts a background reload of ContactTable from db and returns at once, with no signal when
    ''' the reload finishes. If an earlier reload is still running, the call does nothing and the db
    ''' passed to it is not used.
    ''' </summary>
    Public Sub RefreshMe(ByVal db As OfficeToolsDataContext)
        ' A Thread cannot be started again once it has run, so each reload gets a new Thread
        ' object.
        If thread.IsAlive = False Then
            ' The old Thread object is replaced only after it has stopped, so this assignment
            ' never drops a reload that is still running.
            thread = New Threading.Thread(AddressOf OnRefreshMe)
            ' The apartment state has to be set before Start; setting it on a thread that has
            ' already started throws.
            thread.SetApartmentState(ApartmentState.MTA)
            ' A background thread does not keep the process alive, so a reload still in progress
            ' at exit is abandoned.
            thread.IsBackground = True
            ' db is passed as the thread's single argument and reaches OnRefreshMe as its
            ' parameter.
            thread.Start(db)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the reload thread when started through RefreshMe. Called directly, it refreshes
    ''' synchronously on the caller's thread. Only ContactTable is reloaded; AltContacts, Dependants
    ''' and Relationships stay as they are.
    ''' </summary>
    Public Shadows Sub OnRefreshMe(ByVal db As OfficeToolsDataContext)
        ' OverwriteCurrentValues replaces the in-memory column values with the database values, so
        ' edits made through the setters and not yet saved are lost. HasChanged is not touched.
        ' ContactTable has to be an entity tracked by db for the refresh to apply to it.
        db.Refresh(RefreshMode.OverwriteCurrentValues, ContactTable)
    End Sub
#End Region

#Region "Functions"

    ''' <summary>
    ''' Returns a new list of every contact whose BillingContactID equals this contact's ContactID,
    ''' in whatever order the database returns them. An empty list means there are none. A contact
    ''' that names itself as its billing contact is included in its own group.
    ''' </summary>
    Public Function GetBillingGroup() As List(Of Contact)
        ' Filled only inside the Using below. When no row matches, the method returns this empty
        ' list, never Nothing.
        Dim BillingGroup As New List(Of Contact)
        ' Each call opens its own context, and nothing is cached between calls.
        Using db As New OfficeToolsDataContext(GetSQLConnectionString)
            ' A row whose billing contact column is Null never matches, even when ContactID is 0.
            ' A row holding 0 does match a ContactID of 0.
            Dim contacts = From tblContact In db.tblContacts _
                            Where tblContact.fldBillingContactID = ContactID
            ' The deferred query runs here, while db is still open.
            For Each tblContact As tblContact In contacts
                ' Built inside the Using because the Contact constructor walks tblAltContacts and
                ' tblFamilyInfos, which load through this context; after End Using the context is
                ' disposed. Each returned Contact reports HasChanged = True.
                Dim C As New Contact(tblContact)
                ' Each wrapper holds a different tblContact row, so edits made through one group
                ' member do not touch another.
                BillingGroup.Add(C)
            Next
        End Using
        ' Returned after the context has been disposed. Any later read through these rows that
        ' needs that context would fail, so everything the constructor needed was loaded inside
        ' the Using.
        Return BillingGroup
    End Function
#End Region
End Class
