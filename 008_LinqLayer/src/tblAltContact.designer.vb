Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.tblAltContacts")> _
Public Class tblAltContact
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldAltContactID As Integer
	
	Private _fldContactID As System.Nullable(Of Integer)
	
	Private _fldFirstName As String
	
	Private _fldLastName As String
	
	Private _fldTitle As String
	
	Private _fldWorkPhone As String
	
	Private _fldWorkExt As String
	
	Private _fldHomePhone As String
	
	Private _fldFax As String
	
	Private _fldPager As String
	
	Private _fldMobile As String
	
	Private _fldEmailAddress As String
	
	Private _fldNotes As String
	
	Private _fldAddressLine1 As String
	
	Private _fldAddressLine2 As String
	
	Private _fldCity As String
	
	Private _fldStateID As System.Nullable(Of Integer)
	
	Private _fldZip As String
	
	Private _fldLocation As String
	
	Private _fldAltContactDOB As System.Nullable(Of Date)
	
	Private _fldAltSalutation As String
	
	Private _fldTitleID As System.Nullable(Of Integer)
	
	Private _fldCustom1 As String
	
	Private _fldCustom2 As String
	
	Private _fldCustom3 As String
	
	Private _fldCustom4 As String
	
	Private _IsArchived As System.Nullable(Of Boolean)
	
	Private _IsDeleted As System.Nullable(Of Boolean)
	
	Private _IsDirty As System.Nullable(Of Boolean)
	
	Private _IsNew As System.Nullable(Of Boolean)
	
	Private _IsPrivate As System.Nullable(Of Boolean)
	
	Private _UniqueID As System.Nullable(Of Integer)
	
	Private _fldSyncEmployeeID As System.Nullable(Of Integer)
	
	Private _fldAddressLine3 As String
	
	Private _fldRelationshipID As System.Nullable(Of Integer)
	
	Private _fldCountry As String
	
	Private _fldAudit As String
	
	Private _fldModifiedDate As System.Nullable(Of Date)
	
	Private _fldModifiedBy As System.Nullable(Of Integer)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblContact As EntityRef(Of tblContact)
	
	Public Sub New()
		MyBase.New
		Me._tblContact = CType(Nothing,EntityRef(Of tblContact))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAltContactID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAltContactID() As Integer
		Get
			Return Me._fldAltContactID
		End Get
		Set
			If ((Me._fldAltContactID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldAltContactID = value
				Me.SendPropertyChanged("fldAltContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldContactID
		End Get
		Set
			If (Me._fldContactID.Equals(value) = false) Then
				If Me._tblContact.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldContactID = value
				Me.SendPropertyChanged("fldContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFirstName", DbType:="NVarChar(25)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldFirstName() As String
		Get
			Return Me._fldFirstName
		End Get
		Set
			If (String.Equals(Me._fldFirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._fldFirstName = value
				Me.SendPropertyChanged("fldFirstName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLastName", DbType:="NVarChar(25)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLastName() As String
		Get
			Return Me._fldLastName
		End Get
		Set
			If (String.Equals(Me._fldLastName, value) = false) Then
				Me.SendPropertyChanging
				Me._fldLastName = value
				Me.SendPropertyChanged("fldLastName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTitle", DbType:="NVarChar(25)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTitle() As String
		Get
			Return Me._fldTitle
		End Get
		Set
			If (String.Equals(Me._fldTitle, value) = false) Then
				Me.SendPropertyChanging
				Me._fldTitle = value
				Me.SendPropertyChanged("fldTitle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldWorkPhone() As String
		Get
			Return Me._fldWorkPhone
		End Get
		Set
			If (String.Equals(Me._fldWorkPhone, value) = false) Then
				Me.SendPropertyChanging
				Me._fldWorkPhone = value
				Me.SendPropertyChanged("fldWorkPhone")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkExt", DbType:="NVarChar(6)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldWorkExt() As String
		Get
			Return Me._fldWorkExt
		End Get
		Set
			If (String.Equals(Me._fldWorkExt, value) = false) Then
				Me.SendPropertyChanging
				Me._fldWorkExt = value
				Me.SendPropertyChanged("fldWorkExt")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHomePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldHomePhone() As String
		Get
			Return Me._fldHomePhone
		End Get
		Set
			If (String.Equals(Me._fldHomePhone, value) = false) Then
				Me.SendPropertyChanging
				Me._fldHomePhone = value
				Me.SendPropertyChanged("fldHomePhone")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFax", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldFax() As String
		Get
			Return Me._fldFax
		End Get
		Set
			If (String.Equals(Me._fldFax, value) = false) Then
				Me.SendPropertyChanging
				Me._fldFax = value
				Me.SendPropertyChanged("fldFax")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPager", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPager() As String
		Get
			Return Me._fldPager
		End Get
		Set
			If (String.Equals(Me._fldPager, value) = false) Then
				Me.SendPropertyChanging
				Me._fldPager = value
				Me.SendPropertyChanged("fldPager")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMobile", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldMobile() As String
		Get
			Return Me._fldMobile
		End Get
		Set
			If (String.Equals(Me._fldMobile, value) = false) Then
				Me.SendPropertyChanging
				Me._fldMobile = value
				Me.SendPropertyChanged("fldMobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailAddress", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmailAddress() As String
		Get
			Return Me._fldEmailAddress
		End Get
		Set
			If (String.Equals(Me._fldEmailAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmailAddress = value
				Me.SendPropertyChanged("fldEmailAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldNotes() As String
		Get
			Return Me._fldNotes
		End Get
		Set
			If (String.Equals(Me._fldNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._fldNotes = value
				Me.SendPropertyChanged("fldNotes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine1", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAddressLine1() As String
		Get
			Return Me._fldAddressLine1
		End Get
		Set
			If (String.Equals(Me._fldAddressLine1, value) = false) Then
				Me.SendPropertyChanging
				Me._fldAddressLine1 = value
				Me.SendPropertyChanged("fldAddressLine1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine2", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAddressLine2() As String
		Get
			Return Me._fldAddressLine2
		End Get
		Set
			If (String.Equals(Me._fldAddressLine2, value) = false) Then
				Me.SendPropertyChanging
				Me._fldAddressLine2 = value
				Me.SendPropertyChanged("fldAddressLine2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCity", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCity() As String
		Get
			Return Me._fldCity
		End Get
		Set
			If (String.Equals(Me._fldCity, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCity = value
				Me.SendPropertyChanged("fldCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStateID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStateID() As System.Nullable(Of Integer)
		Get
			Return Me._fldStateID
		End Get
		Set
			If (Me._fldStateID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStateID = value
				Me.SendPropertyChanged("fldStateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldZip", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldZip() As String
		Get
			Return Me._fldZip
		End Get
		Set
			If (String.Equals(Me._fldZip, value) = false) Then
				Me.SendPropertyChanging
				Me._fldZip = value
				Me.SendPropertyChanged("fldZip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLocation", DbType:="NVarChar(25)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldLocation() As String
		Get
			Return Me._fldLocation
		End Get
		Set
			If (String.Equals(Me._fldLocation, value) = false) Then
				Me.SendPropertyChanging
				Me._fldLocation = value
				Me.SendPropertyChanged("fldLocation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAltContactDOB", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAltContactDOB() As System.Nullable(Of Date)
		Get
			Return Me._fldAltContactDOB
		End Get
		Set
			If (Me._fldAltContactDOB.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldAltContactDOB = value
				Me.SendPropertyChanged("fldAltContactDOB")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAltSalutation", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAltSalutation() As String
		Get
			Return Me._fldAltSalutation
		End Get
		Set
			If (String.Equals(Me._fldAltSalutation, value) = false) Then
				Me.SendPropertyChanging
				Me._fldAltSalutation = value
				Me.SendPropertyChanged("fldAltSalutation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTitleID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTitleID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTitleID
		End Get
		Set
			If (Me._fldTitleID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTitleID = value
				Me.SendPropertyChanged("fldTitleID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom1", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCustom1() As String
		Get
			Return Me._fldCustom1
		End Get
		Set
			If (String.Equals(Me._fldCustom1, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCustom1 = value
				Me.SendPropertyChanged("fldCustom1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom2", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCustom2() As String
		Get
			Return Me._fldCustom2
		End Get
		Set
			If (String.Equals(Me._fldCustom2, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCustom2 = value
				Me.SendPropertyChanged("fldCustom2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCustom3() As String
		Get
			Return Me._fldCustom3
		End Get
		Set
			If (String.Equals(Me._fldCustom3, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCustom3 = value
				Me.SendPropertyChanged("fldCustom3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom4", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCustom4() As String
		Get
			Return Me._fldCustom4
		End Get
		Set
			If (String.Equals(Me._fldCustom4, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCustom4 = value
				Me.SendPropertyChanged("fldCustom4")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsArchived", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property IsArchived() As System.Nullable(Of Boolean)
		Get
			Return Me._IsArchived
		End Get
		Set
			If (Me._IsArchived.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsArchived = value
				Me.SendPropertyChanged("IsArchived")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDeleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property IsDeleted() As System.Nullable(Of Boolean)
		Get
			Return Me._IsDeleted
		End Get
		Set
			If (Me._IsDeleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsDeleted = value
				Me.SendPropertyChanged("IsDeleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property IsDirty() As System.Nullable(Of Boolean)
		Get
			Return Me._IsDirty
		End Get
		Set
			If (Me._IsDirty.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsDirty = value
				Me.SendPropertyChanged("IsDirty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNew", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property IsNew() As System.Nullable(Of Boolean)
		Get
			Return Me._IsNew
		End Get
		Set
			If (Me._IsNew.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsNew = value
				Me.SendPropertyChanged("IsNew")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsPrivate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property IsPrivate() As System.Nullable(Of Boolean)
		Get
			Return Me._IsPrivate
		End Get
		Set
			If (Me._IsPrivate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsPrivate = value
				Me.SendPropertyChanged("IsPrivate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UniqueID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property UniqueID() As System.Nullable(Of Integer)
		Get
			Return Me._UniqueID
		End Get
		Set
			If (Me._UniqueID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UniqueID = value
				Me.SendPropertyChanged("UniqueID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSyncEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSyncEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldSyncEmployeeID
		End Get
		Set
			If (Me._fldSyncEmployeeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSyncEmployeeID = value
				Me.SendPropertyChanged("fldSyncEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine3", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAddressLine3() As String
		Get
			Return Me._fldAddressLine3
		End Get
		Set
			If (String.Equals(Me._fldAddressLine3, value) = false) Then
				Me.SendPropertyChanging
				Me._fldAddressLine3 = value
				Me.SendPropertyChanged("fldAddressLine3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRelationshipID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldRelationshipID() As System.Nullable(Of Integer)
		Get
			Return Me._fldRelationshipID
		End Get
		Set
			If (Me._fldRelationshipID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldRelationshipID = value
				Me.SendPropertyChanged("fldRelationshipID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCountry", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCountry() As String
		Get
			Return Me._fldCountry
		End Get
		Set
			If (String.Equals(Me._fldCountry, value) = false) Then
				Me.SendPropertyChanging
				Me._fldCountry = value
				Me.SendPropertyChanged("fldCountry")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldModifiedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldModifiedDate
		End Get
		Set
			If (Me._fldModifiedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldModifiedDate = value
				Me.SendPropertyChanged("fldModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldModifiedBy() As System.Nullable(Of Integer)
		Get
			Return Me._fldModifiedBy
		End Get
		Set
			If (Me._fldModifiedBy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldModifiedBy = value
				Me.SendPropertyChanged("fldModifiedBy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblAltContact", Storage:="_tblContact", ThisKey:="fldContactID", OtherKey:="fldContactID", IsForeignKey:=true)>  _
	Public Property tblContact() As tblContact
		Get
			Return Me._tblContact.Entity
		End Get
		Set
			Dim previousValue As tblContact = Me._tblContact.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._tblContact.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tblContact.Entity = Nothing
					previousValue.tblAltContacts.Remove(Me)
				End If
				Me._tblContact.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.tblAltContacts.Add(Me)
					Me._fldContactID = value.fldContactID
				Else
					Me._fldContactID = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("tblContact")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
