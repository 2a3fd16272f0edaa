' Maps rows of the dbo.tblFamilyInfo table to objects for LINQ to SQL, one property per column
' plus a reference to the owning tblContact row. Each column property keeps its value in a private
' field and compares the old and new values. It raises PropertyChanging, stores the value, then
' raises PropertyChanged, which lets a DataContext track edits and submit only changed rows. The
' contact reference and the fldContactID column hold the same key. The tblContact setter keeps
' them in step and also keeps the contact's tblFamilyInfos collection in step. Once a contact is
' loaded or assigned, the raw key setter refuses changes.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

#Region "tblFamilyInfo class for table tblFamilyInfo "
''' <summary>
''' The Table attribute binds the class to dbo.tblFamilyInfo. The Column and Association attributes
''' below supply the rest of the mapping, so renaming a Storage field or column without updating its
''' attribute breaks loading and saving.
''' </summary>
<Table(Name:="dbo.tblFamilyInfo")> _
Public Class tblFamilyInfo
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private fields"

    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' event, so no new object is allocated per change. The trade-off is that a listener to
    ''' PropertyChanging cannot tell which property is about to change; only PropertyChanged carries
    ''' the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' Backing store for the identity primary key. It stays 0 on a new object until the database
    ''' assigns a value on insert and AutoSync copies it back.
    ''' </summary>
    Private _fldFamilyInfoID As Int32

    ''' <summary>
    ''' Foreign key to the contact. It is written either through the fldContactID setter or directly
    ''' by the tblContact setter, which bypasses the guard in fldContactID.
    ''' </summary>
    Private _fldContactID As Nullable(Of Int32)

    Private _fldRelationshipTypeID As Nullable(Of Int32)

    ''' <summary>
    ''' String fields start as Nothing, which the column mappings write as database NULL; an empty
    ''' string is a different value and is saved as such.
    ''' </summary>
    Private _fldFirstName As String

    Private _fldLastName As String

    Private _fldSocialSecurityNum As String

    Private _fldWorkPhone As String

    Private _fldWorkPhoneExt As String

    ''' <summary>
    ''' Nullable dates start with no value, which maps to NULL in the DateTime column rather than to
    ''' DateTime.MinValue.
    ''' </summary>
    Private _fldBirthDate As Nullable(Of DateTime)

    Private _fldFaxNumber As String

    Private _fldPagerNumber As String

    Private _fldMobileNumber As String

    Private _fldEmail As String

    Private _fldNotes As String

    Private _fldProfessionID As Nullable(Of Int32)

    Private _fldFamilyAddressLine1 As String

    Private _fldFamilyAddressLine2 As String

    Private _fldFamilyCity As String

    Private _fldFamilyState As Nullable(Of Int32)

    Private _fldFamilyZipCode As String

    Private _fldFamilySalutation As String

    Private _fldCustom1 As String

    Private _fldCustom2 As String

    Private _fldCustom3 As String

    Private _fldCustom4 As String

    ''' <summary>
    ''' The flags are Nullable(Of Boolean), so each has three states: no value (NULL), True and
    ''' False. Code reading them has to handle the missing case instead of assuming False.
    ''' </summary>
    Private _IsArchived As Nullable(Of Boolean)

    Private _IsDeleted As Nullable(Of Boolean)

    Private _IsDirty As Nullable(Of Boolean)

    Private _IsNew As Nullable(Of Boolean)

    Private _IsPrivate As Nullable(Of Boolean)

    Private _UniqueID As Nullable(Of Int32)

    Private _fldSyncEmployeeID As Nullable(Of Int32)

    Private _fldHomePhone As String

    Private _fldAddressLine3 As String

    Private _fldRelationshipID As Nullable(Of Int32)

    Private _fldCountry As String

    Private _fldMiddleInitial As String

    Private _fldSalutation As String

    Private _fldEmployer As String

    Private _fldWorkAddress As String

    Private _fldWorkSuite As String

    Private _fldWorkCity As String

    Private _fldWorkStateID As Nullable(Of Int32)

    Private _fldWorkZip As Nullable(Of Int32)

    Private _fldOccupation As String

    Private _fldDriverLicense As String

    Private _fldDriverLicenseIssueDate As Nullable(Of DateTime)

    Private _fldDriverLicenseExpDate As Nullable(Of DateTime)

    Private _fldDriverLicenseIssuingEntity As String

    Private _fldPassport As String

    Private _fldPassportIssueDate As Nullable(Of DateTime)

    Private _fldPassportExpDate As Nullable(Of DateTime)

    Private _fldPassportIssuingEntity As String

    Private _fldGreenCard As String

    Private _fldGreenCardIssueDate As Nullable(Of DateTime)

    Private _fldGreenCardExpDate As Nullable(Of DateTime)

    Private _fldGreenCardIssuingEntity As String

    Private _fldGender As Nullable(Of Int16)

    Private _fldAudit As String

    Private _fldModifiedDate As Nullable(Of DateTime)

    Private _fldModifiedBy As Nullable(Of Int32)

    ''' <summary>
    ''' Holds the rowversion bytes produced by the database. The application never computes this
    ''' value; it is filled on load and refreshed after inserts and updates.
    ''' </summary>
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' EntityRef wrapper that holds the related tblContact and records whether it has been loaded
    ''' or assigned, which the fldContactID and tblContact setters both check.
    ''' </summary>
    Private _tblContact As EntityRef(Of tblContact)
#End Region

    Public Sub New()
        ' CType(Nothing, EntityRef(Of tblContact)) yields the default EntityRef, which has no
        ' entity and reports HasLoadedOrAssignedValue = False. fldContactID can therefore be set
        ' freely on a new object until a contact is assigned or loaded.
        Me._tblContact = CType(Nothing, EntityRef(Of tblContact))
    End Sub

#Region "Columns definitions"
    ''' <summary>
    ''' The key is an IDENTITY column marked IsDbGenerated, so inserts leave it to the database.
    ''' AutoSync.OnInsert makes the DataContext read the generated number back into _fldFamilyInfoID
    ''' after SubmitChanges. UpdateCheck.Never keeps it out of concurrency comparisons.
    ''' </summary>
    <Column(Storage:="_fldFamilyInfoID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyInfoID() As Int32
        Get
            Return Me._fldFamilyInfoID
        End Get
        Set(value As Int32)
            ' Plain Int32 comparison; the setter does nothing when the value is unchanged, so
            ' assigning the same key raises no events and marks nothing as modified.
            If ((Me._fldFamilyInfoID = value) = False) Then
                ' PropertyChanging is raised before the field is overwritten so a change tracker
                ' listening to it can still capture the original value; swapping these two lines
                ' would lose the original.
                Me.SendPropertyChanging()
                Me._fldFamilyInfoID = value
                Me.SendPropertyChanged("fldFamilyInfoID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The columns here use UpdateCheck.Never, so when an update runs, the concurrency check relies
    ''' on the SSMA_TimeStamp version column rather than on comparing each old column value.
    ''' </summary>
    <Column(Storage:="_fldContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldContactID() As Nullable(Of Int32)
        Get
            Return Me._fldContactID
        End Get
        Set(value As Nullable(Of Int32))
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any number. For example, Nothing to Nothing is skipped, Nothing to 5 proceeds, and 5
            ' to 5 is skipped.
            If (Me._fldContactID.Equals(value) = False) Then
                ' Once the contact reference has been loaded or assigned, the raw key cannot be
                ' changed here, because the key and the referenced object would then disagree. A
                ' ForeignKeyReferenceAlreadyHasValueException is thrown and the field is left as
                ' it was; callers must change the contact through the tblContact property instead.
                If Me._tblContact.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldContactID = value
                Me.SendPropertyChanged("fldContactID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRelationshipTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldRelationshipTypeID() As Nullable(Of Int32)
        Get
            Return Me._fldRelationshipTypeID
        End Get
        Set(value As Nullable(Of Int32))
            ' Unlike fldContactID, this key has no association in this class, so no guard stops it
            ' from being set at any time.
            If (Me._fldRelationshipTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldRelationshipTypeID = value
                Me.SendPropertyChanged("fldRelationshipTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping gives the column as NVarChar(100), but the setter does not check length; an
    ''' over-long value is only rejected by the database when changes are submitted.
    ''' </summary>
    <Column(Storage:="_fldFirstName", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFirstName() As String
        Get
            Return Me._fldFirstName
        End Get
        Set(value As String)
            ' The shared String.Equals(a, b) is ordinal, case-sensitive and accepts Nothing on
            ' either side. "Smith" to "smith" therefore counts as a change, and so does Nothing to
            ' "", while Nothing to Nothing does not.
            If (String.Equals(Me._fldFirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFirstName = value
                Me.SendPropertyChanged("fldFirstName")
            End If
        End Set
    End Property

    <Column(Storage:="_fldLastName", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldLastName() As String
        Get
            Return Me._fldLastName
        End Get
        Set(value As String)
            If (String.Equals(Me._fldLastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldLastName = value
                Me.SendPropertyChanged("fldLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nine-character NVarChar column; the setter accepts any string, so callers must keep values
    ''' within that width before submitting.
    ''' </summary>
    <Column(Storage:="_fldSocialSecurityNum", DbType:="NVarChar(9)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSocialSecurityNum() As String
        Get
            Return Me._fldSocialSecurityNum
        End Get
        Set(value As String)
            If (String.Equals(Me._fldSocialSecurityNum, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSocialSecurityNum = value
                Me.SendPropertyChanged("fldSocialSecurityNum")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkPhone() As String
        Get
            Return Me._fldWorkPhone
        End Get
        Set(value As String)
            If (String.Equals(Me._fldWorkPhone, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkPhone = value
                Me.SendPropertyChanged("fldWorkPhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkPhoneExt", DbType:="NVarChar(5)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkPhoneExt() As String
        Get
            Return Me._fldWorkPhoneExt
        End Get
        Set(value As String)
            If (String.Equals(Me._fldWorkPhoneExt, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkPhoneExt = value
                Me.SendPropertyChanged("fldWorkPhoneExt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of DateTime).Equals compares the full DateTime value including the time of day, so
    ''' re-assigning the same date with a different time counts as a change.
    ''' </summary>
    <Column(Storage:="_fldBirthDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldBirthDate() As Nullable(Of DateTime)
        Get
            Return Me._fldBirthDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldBirthDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldBirthDate = value
                Me.SendPropertyChanged("fldBirthDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFaxNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFaxNumber() As String
        Get
            Return Me._fldFaxNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFaxNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFaxNumber = value
                Me.SendPropertyChanged("fldFaxNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPagerNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPagerNumber() As String
        Get
            Return Me._fldPagerNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._fldPagerNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPagerNumber = value
                Me.SendPropertyChanged("fldPagerNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldMobileNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldMobileNumber() As String
        Get
            Return Me._fldMobileNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._fldMobileNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldMobileNumber = value
                Me.SendPropertyChanged("fldMobileNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmail", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEmail() As String
        Get
            Return Me._fldEmail
        End Get
        Set(value As String)
            If (String.Equals(Me._fldEmail, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmail = value
                Me.SendPropertyChanged("fldEmail")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) columns such as this one have no practical length limit at the mapping level,
    ''' unlike the fixed-width text columns around it.
    ''' </summary>
    <Column(Storage:="_fldNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNotes() As String
        Get
            Return Me._fldNotes
        End Get
        Set(value As String)
            If (String.Equals(Me._fldNotes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNotes = value
                Me.SendPropertyChanged("fldNotes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable integer key kept as a plain value; no association in this class links it to another
    ''' entity, so nothing checks that it refers to an existing row.
    ''' </summary>
    <Column(Storage:="_fldProfessionID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldProfessionID() As Nullable(Of Int32)
        Get
            Return Me._fldProfessionID
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldProfessionID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldProfessionID = value
                Me.SendPropertyChanged("fldProfessionID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFamilyAddressLine1", DbType:="NVarChar(45)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyAddressLine1() As String
        Get
            Return Me._fldFamilyAddressLine1
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFamilyAddressLine1, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilyAddressLine1 = value
                Me.SendPropertyChanged("fldFamilyAddressLine1")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFamilyAddressLine2", DbType:="NVarChar(45)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyAddressLine2() As String
        Get
            Return Me._fldFamilyAddressLine2
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFamilyAddressLine2, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilyAddressLine2 = value
                Me.SendPropertyChanged("fldFamilyAddressLine2")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFamilyCity", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyCity() As String
        Get
            Return Me._fldFamilyCity
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFamilyCity, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilyCity = value
                Me.SendPropertyChanged("fldFamilyCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Although the name is a state, the column and property hold a nullable integer, not text, so
    ''' assignments take a number.
    ''' </summary>
    <Column(Storage:="_fldFamilyState", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyState() As Nullable(Of Int32)
        Get
            Return Me._fldFamilyState
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldFamilyState.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilyState = value
                Me.SendPropertyChanged("fldFamilyState")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The family zip code is text (NVarChar(30)) while fldWorkZip further down is a nullable
    ''' integer, so the two are assigned and compared differently.
    ''' </summary>
    <Column(Storage:="_fldFamilyZipCode", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilyZipCode() As String
        Get
            Return Me._fldFamilyZipCode
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFamilyZipCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilyZipCode = value
                Me.SendPropertyChanged("fldFamilyZipCode")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFamilySalutation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFamilySalutation() As String
        Get
            Return Me._fldFamilySalutation
        End Get
        Set(value As String)
            If (String.Equals(Me._fldFamilySalutation, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFamilySalutation = value
                Me.SendPropertyChanged("fldFamilySalutation")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCustom1", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustom1() As String
        Get
            Return Me._fldCustom1
        End Get
        Set(value As String)
            If (String.Equals(Me._fldCustom1, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCustom1 = value
                Me.SendPropertyChanged("fldCustom1")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCustom2", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustom2() As String
        Get
            Return Me._fldCustom2
        End Get
        Set(value As String)
            If (String.Equals(Me._fldCustom2, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCustom2 = value
                Me.SendPropertyChanged("fldCustom2")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCustom3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustom3() As String
        Get
            Return Me._fldCustom3
        End Get
        Set(value As String)
            If (String.Equals(Me._fldCustom3, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCustom3 = value
                Me.SendPropertyChanged("fldCustom3")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCustom4", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustom4() As String
        Get
            Return Me._fldCustom4
        End Get
        Set(value As String)
            If (String.Equals(Me._fldCustom4, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCustom4 = value
                Me.SendPropertyChanged("fldCustom4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit columns map to Nullable(Of Boolean); Nullable.Equals treats True and False as different,
    ''' and also either of them against no value.
    ''' </summary>
    <Column(Storage:="_IsArchived", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property IsArchived() As Nullable(Of Boolean)
        Get
            Return Me._IsArchived
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IsArchived.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsArchived = value
                Me.SendPropertyChanged("IsArchived")
            End If
        End Set
    End Property

    <Column(Storage:="_IsDeleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property IsDeleted() As Nullable(Of Boolean)
        Get
            Return Me._IsDeleted
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IsDeleted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsDeleted = value
                Me.SendPropertyChanged("IsDeleted")
            End If
        End Set
    End Property

    <Column(Storage:="_IsDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property IsDirty() As Nullable(Of Boolean)
        Get
            Return Me._IsDirty
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IsDirty.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsDirty = value
                Me.SendPropertyChanged("IsDirty")
            End If
        End Set
    End Property

    <Column(Storage:="_IsNew", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property IsNew() As Nullable(Of Boolean)
        Get
            Return Me._IsNew
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IsNew.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsNew = value
                Me.SendPropertyChanged("IsNew")
            End If
        End Set
    End Property

    <Column(Storage:="_IsPrivate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property IsPrivate() As Nullable(Of Boolean)
        Get
            Return Me._IsPrivate
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IsPrivate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsPrivate = value
                Me.SendPropertyChanged("IsPrivate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UniqueID is an ordinary nullable column with no key or generation attributes, so, unlike
    ''' fldFamilyInfoID, the database does not fill it in on insert.
    ''' </summary>
    <Column(Storage:="_UniqueID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property UniqueID() As Nullable(Of Int32)
        Get
            Return Me._UniqueID
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._UniqueID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UniqueID = value
                Me.SendPropertyChanged("UniqueID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSyncEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSyncEmployeeID() As Nullable(Of Int32)
        Get
            Return Me._fldSyncEmployeeID
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldSyncEmployeeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSyncEmployeeID = value
                Me.SendPropertyChanged("fldSyncEmployeeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldHomePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldHomePhone() As String
        Get
            Return Me._fldHomePhone
        End Get
        Set(value As String)
            If (String.Equals(Me._fldHomePhone, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldHomePhone = value
                Me.SendPropertyChanged("fldHomePhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAddressLine3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldAddressLine3() As String
        Get
            Return Me._fldAddressLine3
        End Get
        Set(value As String)
            If (String.Equals(Me._fldAddressLine3, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAddressLine3 = value
                Me.SendPropertyChanged("fldAddressLine3")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRelationshipID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldRelationshipID() As Nullable(Of Int32)
        Get
            Return Me._fldRelationshipID
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldRelationshipID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldRelationshipID = value
                Me.SendPropertyChanged("fldRelationshipID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCountry", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCountry() As String
        Get
            Return Me._fldCountry
        End Get
        Set(value As String)
            If (String.Equals(Me._fldCountry, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCountry = value
                Me.SendPropertyChanged("fldCountry")
            End If
        End Set
    End Property

    <Column(Storage:="_fldMiddleInitial", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldMiddleInitial() As String
        Get
            Return Me._fldMiddleInitial
        End Get
        Set(value As String)
            If (String.Equals(Me._fldMiddleInitial, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldMiddleInitial = value
                Me.SendPropertyChanged("fldMiddleInitial")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSalutation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSalutation() As String
        Get
            Return Me._fldSalutation
        End Get
        Set(value As String)
            If (String.Equals(Me._fldSalutation, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSalutation = value
                Me.SendPropertyChanged("fldSalutation")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmployer", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEmployer() As String
        Get
            Return Me._fldEmployer
        End Get
        Set(value As String)
            If (String.Equals(Me._fldEmployer, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmployer = value
                Me.SendPropertyChanged("fldEmployer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkAddress", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkAddress() As String
        Get
            Return Me._fldWorkAddress
        End Get
        Set(value As String)
            If (String.Equals(Me._fldWorkAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkAddress = value
                Me.SendPropertyChanged("fldWorkAddress")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkSuite", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkSuite() As String
        Get
            Return Me._fldWorkSuite
        End Get
        Set(value As String)
            If (String.Equals(Me._fldWorkSuite, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkSuite = value
                Me.SendPropertyChanged("fldWorkSuite")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkCity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCity() As String
        Get
            Return Me._fldWorkCity
        End Get
        Set(value As String)
            If (String.Equals(Me._fldWorkCity, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkCity = value
                Me.SendPropertyChanged("fldWorkCity")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkStateID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkStateID() As Nullable(Of Int32)
        Get
            Return Me._fldWorkStateID
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldWorkStateID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkStateID = value
                Me.SendPropertyChanged("fldWorkStateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as a nullable integer, so the value is handled as a number and compared numerically
    ''' by Nullable.Equals in the setter.
    ''' </summary>
    <Column(Storage:="_fldWorkZip", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkZip() As Nullable(Of Int32)
        Get
            Return Me._fldWorkZip
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldWorkZip.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWorkZip = value
                Me.SendPropertyChanged("fldWorkZip")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOccupation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldOccupation() As String
        Get
            Return Me._fldOccupation
        End Get
        Set(value As String)
            If (String.Equals(Me._fldOccupation, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldOccupation = value
                Me.SendPropertyChanged("fldOccupation")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDriverLicense", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDriverLicense() As String
        Get
            Return Me._fldDriverLicense
        End Get
        Set(value As String)
            If (String.Equals(Me._fldDriverLicense, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDriverLicense = value
                Me.SendPropertyChanged("fldDriverLicense")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDriverLicenseIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDriverLicenseIssueDate() As Nullable(Of DateTime)
        Get
            Return Me._fldDriverLicenseIssueDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldDriverLicenseIssueDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDriverLicenseIssueDate = value
                Me.SendPropertyChanged("fldDriverLicenseIssueDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDriverLicenseExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDriverLicenseExpDate() As Nullable(Of DateTime)
        Get
            Return Me._fldDriverLicenseExpDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldDriverLicenseExpDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDriverLicenseExpDate = value
                Me.SendPropertyChanged("fldDriverLicenseExpDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDriverLicenseIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDriverLicenseIssuingEntity() As String
        Get
            Return Me._fldDriverLicenseIssuingEntity
        End Get
        Set(value As String)
            If (String.Equals(Me._fldDriverLicenseIssuingEntity, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDriverLicenseIssuingEntity = value
                Me.SendPropertyChanged("fldDriverLicenseIssuingEntity")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPassport", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPassport() As String
        Get
            Return Me._fldPassport
        End Get
        Set(value As String)
            If (String.Equals(Me._fldPassport, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPassport = value
                Me.SendPropertyChanged("fldPassport")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPassportIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPassportIssueDate() As Nullable(Of DateTime)
        Get
            Return Me._fldPassportIssueDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldPassportIssueDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPassportIssueDate = value
                Me.SendPropertyChanged("fldPassportIssueDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPassportExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPassportExpDate() As Nullable(Of DateTime)
        Get
            Return Me._fldPassportExpDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldPassportExpDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPassportExpDate = value
                Me.SendPropertyChanged("fldPassportExpDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPassportIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPassportIssuingEntity() As String
        Get
            Return Me._fldPassportIssuingEntity
        End Get
        Set(value As String)
            If (String.Equals(Me._fldPassportIssuingEntity, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPassportIssuingEntity = value
                Me.SendPropertyChanged("fldPassportIssuingEntity")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGreenCard", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGreenCard() As String
        Get
            Return Me._fldGreenCard
        End Get
        Set(value As String)
            If (String.Equals(Me._fldGreenCard, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGreenCard = value
                Me.SendPropertyChanged("fldGreenCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGreenCardIssueDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGreenCardIssueDate() As Nullable(Of DateTime)
        Get
            Return Me._fldGreenCardIssueDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldGreenCardIssueDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGreenCardIssueDate = value
                Me.SendPropertyChanged("fldGreenCardIssueDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGreenCardExpDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGreenCardExpDate() As Nullable(Of DateTime)
        Get
            Return Me._fldGreenCardExpDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldGreenCardExpDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGreenCardExpDate = value
                Me.SendPropertyChanged("fldGreenCardExpDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGreenCardIssuingEntity", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGreenCardIssuingEntity() As String
        Get
            Return Me._fldGreenCardIssuingEntity
        End Get
        Set(value As String)
            If (String.Equals(Me._fldGreenCardIssuingEntity, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGreenCardIssuingEntity = value
                Me.SendPropertyChanged("fldGreenCardIssuingEntity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The SmallInt column maps to Nullable(Of Int16); values outside the Int16 range cannot be
    ''' assigned to this property.
    ''' </summary>
    <Column(Storage:="_fldGender", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGender() As Nullable(Of Int16)
        Get
            Return Me._fldGender
        End Get
        Set(value As Nullable(Of Int16))
            If (Me._fldGender.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGender = value
                Me.SendPropertyChanged("fldGender")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a free-text NVarChar(MAX) column; the class writes it only when the property is set,
    ''' and no setter here appends to it automatically.
    ''' </summary>
    <Column(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldAudit() As String
        Get
            Return Me._fldAudit
        End Get
        Set(value As String)
            If (String.Equals(Me._fldAudit, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAudit = value
                Me.SendPropertyChanged("fldAudit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The class never sets this value or fldModifiedBy itself; they change only when calling code
    ''' assigns them.
    ''' </summary>
    <Column(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldModifiedDate() As Nullable(Of DateTime)
        Get
            Return Me._fldModifiedDate
        End Get
        Set(value As Nullable(Of DateTime))
            If (Me._fldModifiedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldModifiedDate = value
                Me.SendPropertyChanged("fldModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldModifiedBy() As Nullable(Of Int32)
        Get
            Return Me._fldModifiedBy
        End Get
        Set(value As Nullable(Of Int32))
            If (Me._fldModifiedBy.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldModifiedBy = value
                Me.SendPropertyChanged("fldModifiedBy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Row version column. IsVersion makes the DataContext add this value to the WHERE clause of
    ''' updates and deletes, so a row changed by someone else since loading causes a
    ''' ChangeConflictException instead of being overwritten. AutoSync.Always reloads the new bytes
    ''' after each insert and update, IsDbGenerated keeps it out of INSERT statements, and
    ''' CanBeNull:=False matches the NOT NULL column.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(value As System.Data.Linq.Binary)
            ' Shared Object.Equals accepts Nothing on either side and then calls Binary.Equals,
            ' which compares the byte contents. Two separate Binary objects holding the same bytes
            ' are therefore treated as unchanged.
            If System.Object.Equals(Me._SSMA_TimeStamp, value) = False Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property
#End Region

#Region "Children Definitions"
    ''' <summary>
    ''' Declares this row as the child in the contact relationship: fldContactID here matches
    ''' fldContactID on tblContact, and IsForeignKey:=True marks this side as the one that holds the
    ''' key.
    ''' </summary>
    <Association(Name:="tblContact_tblFamilyInfo", Storage:="_tblContact", ThisKey:="fldContactID", OtherKey:="fldContactID", IsForeignKey:=True)> _
    Public Property tblContact() As tblContact
        Get
            ' Reading Entity can trigger a deferred load of the contact when the object is
            ' attached to a DataContext with deferred loading enabled, so this getter may run a
            ' query.
            Return Me._tblContact.Entity
        End Get
        Set(value As tblContact)
            ' The old contact is captured before anything changes so it can be detached from
            ' afterwards.
            Dim previousValue As tblContact = Me._tblContact.Entity
            ' The body runs when the new contact differs from the current one, or when no contact
            ' has been loaded or assigned yet. Assigning Nothing to a fresh object therefore still
            ' runs it and marks the reference as assigned. From then on, the fldContactID setter
            ' refuses changes.
            If ((System.Object.Equals(previousValue, value) = False) OrElse (Me._tblContact.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaching happens in two steps: the reference is cleared first, then this row is
                ' removed from the old contact's collection. Whatever the removal triggers on the
                ' other side then finds this side already cleared.
                If (previousValue IsNot Nothing) Then
                    Me._tblContact.Entity = Nothing
                    previousValue.tblFamilyInfos.Remove(Me)
                End If
                ' The reference is set before the row is added to the new contact's collection, so
                ' the association already points to the new parent during that call.
                Me._tblContact.Entity = value
                If (value IsNot Nothing) Then
                    ' After joining the new contact's collection, the key is copied straight into
                    ' the backing field. Going through the fldContactID setter would throw,
                    ' because the reference now counts as assigned. For example, assigning a
                    ' contact whose fldContactID is 42 leaves _fldContactID as 42.
                    value.tblFamilyInfos.Add(Me)
                    Me._fldContactID = value.fldContactID
                Else
                    ' Clearing the contact also clears the foreign key, so the row is saved with a
                    ' NULL fldContactID.
                    Me._fldContactID = Nothing
                End If
                ' Only one PropertyChanged is raised, named tblContact, even though _fldContactID
                ' also changed; listeners bound to fldContactID receive no notification from this
                ' setter.
                Me.SendPropertyChanged("tblContact")
            End If
        End Set
    End Property
#End Region

#Region "Notify property changed/changing"
    ''' <summary>
    ''' The DataContext subscribes to this event on attached objects to learn that an entity is
    ''' about to be modified; it fires once before each accepted change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Raised after each accepted change with the CLR property name, as used by data binding.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add behaviour. Every setter funnels through here, so an
    ''' override runs on each change to this object.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Unlike PropertyChanging, a new argument object carrying the property name is created for
    ''' each notification. The name passed must match the property exactly for bindings to react.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

#End Region

End Class
#End Region
