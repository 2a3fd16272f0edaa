''' <summary>
''' Wraps a tblAltContact record in typed properties, one for each field, and adds a computed
''' FullName. A single private field holds the record. Either constructor fills it, and the
''' AltContactTable property can swap it. Every other property reads and writes through whatever
''' record that field currently holds. Getters pass the field value to nz together with a value of
''' the property's own type (0, an empty string, False, or a date constant), then convert the result
''' with CInt, CStr, CDate or CBool. Setters assign straight to the field. The class does no
''' validation and no change tracking, and it needs no call order beyond having the backing record
''' set before any property is used.
''' </summary>
Public Class AltContact
    ''' <summary>
    ''' This is the backing record for every property below. Replacing it through the constructor or
    ''' the AltContactTable property changes what all of them read and write.
    ''' </summary>
    Private _AltContactTable As tblAltContact
    ''' <summary>
    ''' Starts with a newly constructed tblAltContact, so properties can be set before any existing
    ''' record is assigned.
    ''' </summary>
    Public Sub New()
        _AltContactTable = New tblAltContact
    End Sub
    ''' <summary>
    ''' Stores the given tblAltContact as the backing record. The argument is not checked here, so
    ''' whatever is passed is what every property then uses.
    ''' </summary>
    Public Sub New(ByVal AltContact As tblAltContact)
        _AltContactTable = AltContact
    End Sub
    ''' <summary>
    ''' Exposes the backing record itself, so callers can hand it to other code or replace it
    ''' wholesale. A new value takes effect for all properties at once, and no field values carry
    ''' over from the old record.
    ''' </summary>
    Public Property AltContactTable() As tblAltContact
        Get
            Return _AltContactTable
        End Get
        Set(ByVal value As tblAltContact)
            _AltContactTable = value
        End Set
    End Property
    ''' <summary>
    ''' The setter writes any integer, including 0, without checking it against other records.
    ''' </summary>
    Public Property AltContactID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldAltContactID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldAltContactID = value
        End Set
    End Property

    ''' <summary>
    ''' Joins the FirstName and LastName properties with one space, then trims leading and trailing
    ''' spaces so a blank half leaves no stray space. For example, FirstName "Ann" with LastName ""
    ''' gives "Ann " and then "Ann", and both empty gives " " and then "".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Return Trim(nz(FirstName, "") & " " & nz(LastName, ""))
        End Get
    End Property

    ''' <summary>
    ''' Held as a plain integer in fldContactID. Nothing here loads or checks a record with that
    ''' value.
    ''' </summary>
    Public Property ContactID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldContactID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldContactID = value
        End Set
    End Property
    ''' <summary>
    ''' The string getters run CStr on whatever nz returns, so callers get a String whatever type
    ''' the field holds. CStr raises an exception if that value cannot be converted.
    ''' </summary>
    Public Property FirstName() As String
        Get
            Return CStr(nz(AltContactTable.fldFirstName, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldFirstName = value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return CStr(nz(AltContactTable.fldLastName, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldLastName = value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return CStr(nz(AltContactTable.fldTitle, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldTitle = value
        End Set
    End Property
    Public Property WorkPhone() As String
        Get
            Return CStr(nz(AltContactTable.fldWorkPhone, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldWorkPhone = value
        End Set
    End Property
    Public Property WorkExt() As String
        Get
            Return CStr(nz(AltContactTable.fldWorkExt, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldWorkExt = value
        End Set
    End Property
    Public Property HomePhone() As String
        Get
            Return CStr(nz(AltContactTable.fldHomePhone, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldHomePhone = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return CStr(nz(AltContactTable.fldFax, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldFax = value
        End Set
    End Property
    Public Property Pager() As String
        Get
            Return CStr(nz(AltContactTable.fldPager, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldPager = value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return CStr(nz(AltContactTable.fldMobile, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldMobile = value
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            Return CStr(nz(AltContactTable.fldEmailAddress, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldEmailAddress = value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return CStr(nz(AltContactTable.fldNotes, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldNotes = value
        End Set
    End Property
    Public Property AddressLine1() As String
        Get
            Return CStr(nz(AltContactTable.fldAddressLine1, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldAddressLine1 = value
        End Set
    End Property
    Public Property AddressLine2() As String
        Get
            Return CStr(nz(AltContactTable.fldAddressLine2, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldAddressLine2 = value
        End Set
    End Property
    Public Property AddressLine3() As String
        Get
            Return CStr(nz(AltContactTable.fldAddressLine3, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldAddressLine3 = value
        End Set
    End Property
    Public Property City() As String
        Get
            Return CStr(nz(AltContactTable.fldCity, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCity = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as an integer ID, not a name. Turning it into display text is left to the caller.
    ''' </summary>
    Public Property StateID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldStateID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldStateID = value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return CStr(nz(AltContactTable.fldZip, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldZip = value
        End Set
    End Property
    Public Property Location() As String
        Get
            Return CStr(nz(AltContactTable.fldLocation, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldLocation = value
        End Set
    End Property
    ''' <summary>
    ''' The property name differs from its field: it reads and writes fldAltContactDOB. The getter
    ''' hands nz the unqualified NullDate, whereas ModifiedDate names Utility.NullDate. Code that
    ''' compares a returned date against that constant should use the same one the getter uses.
    ''' </summary>
    Public Property DateOfBirth() As Date
        Get
            Return CDate(nz(AltContactTable.fldAltContactDOB, NullDate))
        End Get
        Set(ByVal value As Date)
            AltContactTable.fldAltContactDOB = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to fldAltSalutation rather than to a field named after the property.
    ''' </summary>
    Public Property Salutation() As String
        Get
            Return CStr(nz(AltContactTable.fldAltSalutation, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldAltSalutation = value
        End Set
    End Property
    Public Property TitleID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldTitleID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldTitleID = value
        End Set
    End Property
    ''' <summary>
    ''' Custom1 through Custom4 are free-form strings. This class gives them no meaning and no
    ''' format.
    ''' </summary>
    Public Property Custom1() As String
        Get
            Return CStr(nz(AltContactTable.fldCustom1, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCustom1 = value
        End Set
    End Property
    Public Property Custom2() As String
        Get
            Return CStr(nz(AltContactTable.fldCustom2, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCustom2 = value
        End Set
    End Property
    Public Property Custom3() As String
        Get
            Return CStr(nz(AltContactTable.fldCustom3, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCustom3 = value
        End Set
    End Property
    Public Property Custom4() As String
        Get
            Return CStr(nz(AltContactTable.fldCustom4, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCustom4 = value
        End Set
    End Property

    ''' <summary>
    ''' The Boolean flags from here down map to fields without the fld prefix. Their setters only
    ''' assign the flag. No setter in this class touches IsDirty or IsNew, so code that relies on
    ''' them must set them itself after changing other values.
    ''' </summary>
    Public Property IsArchived() As Boolean
        Get
            Return CBool(nz(AltContactTable.IsArchived, False))
        End Get
        Set(ByVal value As Boolean)
            AltContactTable.IsArchived = value
        End Set
    End Property
    Public Property IsDeleted() As Boolean
        Get
            Return CBool(nz(AltContactTable.IsDeleted, False))
        End Get
        Set(ByVal value As Boolean)
            AltContactTable.IsDeleted = value
        End Set
    End Property
    Public Property IsDirty() As Boolean
        Get
            Return CBool(nz(AltContactTable.IsDirty, False))
        End Get
        Set(ByVal value As Boolean)
            AltContactTable.IsDirty = value
        End Set
    End Property
    ''' <summary>
    ''' IsNew is independent of AltContactID. Setting an ID does not clear it, and setting it does
    ''' not reset the ID.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return CBool(nz(AltContactTable.IsNew, False))
        End Get
        Set(ByVal value As Boolean)
            AltContactTable.IsNew = value
        End Set
    End Property
    Public Property IsPrivate() As Boolean
        Get
            Return CBool(nz(AltContactTable.IsPrivate, False))
        End Get
        Set(ByVal value As Boolean)
            AltContactTable.IsPrivate = value
        End Set
    End Property
    ''' <summary>
    ''' UniqueID is stored apart from AltContactID and is read and written on its own. Nothing keeps
    ''' the two in step.
    ''' </summary>
    Public Property UniqueID() As Integer
        Get
            Return CInt(nz(AltContactTable.UniqueID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.UniqueID = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other ID properties, this getter converts with CInt, so a stored value outside the
    ''' Integer range raises an overflow exception instead of returning a number.
    ''' </summary>
    Public Property SyncEmployeeID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldSyncEmployeeID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldSyncEmployeeID = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a plain integer. Nothing here maps it to a relationship name.
    ''' </summary>
    Public Property RelationshipID() As Integer
        Get
            Return CInt(nz(AltContactTable.fldRelationshipID, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldRelationshipID = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return CStr(nz(AltContactTable.fldCountry, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldCountry = value
        End Set
    End Property
    ''' <summary>
    ''' Audit is a plain string. No setter in this class appends to it or stamps ModifiedDate or
    ''' ModifiedBy, so those three change only when assigned directly.
    ''' </summary>
    Public Property Audit() As String
        Get
            Return CStr(nz(AltContactTable.fldAudit, ""))
        End Get
        Set(ByVal value As String)
            AltContactTable.fldAudit = value
        End Set
    End Property
    ''' <summary>
    ''' The getter uses Utility.NullDate. CDate raises InvalidCastException if the value nz returns
    ''' cannot be read as a date.
    ''' </summary>
    Public Property ModifiedDate() As Date
        Get
            Return CDate(nz(AltContactTable.fldModifiedDate, Utility.NullDate))
        End Get
        Set(ByVal value As Date)
            AltContactTable.fldModifiedDate = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as an integer. This class does not look it up or check it.
    ''' </summary>
    Public Property ModifiedBy() As Integer
        Get
            Return CInt(nz(AltContactTable.fldModifiedBy, 0))
        End Get
        Set(ByVal value As Integer)
            AltContactTable.fldModifiedBy = value
        End Set
    End Property
End Class
