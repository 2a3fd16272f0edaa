' Maps two database tables, documents and employee billing rates, to LINQ to SQL entity classes.
' Their attributes tell the DataContext which column each private field stores and how the rows
' relate. Every column setter follows one pattern: compare with the stored value, raise
' PropertyChanging, write the field, then raise PropertyChanged with the property name, so a
' listener sees each real change once. Foreign-key integers and their association references are
' kept in step. The reference setters write the key field directly, while the key setters refuse a
' change once the reference is loaded or assigned. Child collections on a document use attach and
' detach callbacks, so adding or removing a child also sets or clears the child's back-reference.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Entity for one document row, linked to an employee, a contact and a file type through nullable
''' keys, and owning history, image and review rows keyed by fldDocumentID. Every column is marked
''' UpdateCheck.Never, so updates to this table are not guarded by optimistic concurrency: the
''' UPDATE matches on the primary key alone and the last write wins.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDocuments")>  _
Public Class tblDocument
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and every property: PropertyChanging is always raised with this one
	''' object. Its empty name tells listeners only that some property of the sender is about to
	''' change, and reusing it avoids an allocation per setter call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Members"

	''' <summary>
	''' LINQ to SQL reads and writes the fields named in each ColumnAttribute Storage value directly
	''' when it loads rows, bypassing the setters and their events. Renaming a field without
	''' updating its Storage string breaks the mapping.
	''' </summary>
	Private _fldDocumentID As Integer
	
	Private _fldDocumentDate As System.Nullable(Of Date)
	
	Private _fldDocumentStaffID As System.Nullable(Of Integer)
	
	Private _fldDocumentDeliveryID As System.Nullable(Of Integer)
	
	Private _fldDocumentPrivate As System.Nullable(Of Boolean)
	
	Private _fldDocumentCompanyID As System.Nullable(Of Integer)
	
	Private _fldDocumentPath As String
	
	Private _fldDocumentNote As String
	
	Private _fldDocumentProjectID As System.Nullable(Of Integer)
	
	Private _fldDocumentFileType As String
	
	Private _fldDocumentAccessedDate As System.Nullable(Of Date)
	
	Private _fldDocumentModifiedDate As System.Nullable(Of Date)
	
	Private _fldDocumentFileTypeID As System.Nullable(Of Integer)
	
	Private _fldDocumentFileName As String
	
	Private _fldDocumentFileExtension As String
	
	Private _fldSentToTimeCard As System.Nullable(Of Boolean)
	
	Private _fldDocumentScanPath As String
	
	Private _fldDocumentActionDate As System.Nullable(Of Date)
	
	Private _fldDocumentArchiveDate As System.Nullable(Of Date)
	
	Private _fldDocumentAssignedStaffID As System.Nullable(Of Integer)
	
	Private _fldDocumentYear As System.Nullable(Of Integer)
	
	Private _fldOutlookEntryID As String
	
	Private _UploadDate As System.Nullable(Of Date)
	
	''' <summary>
	''' These EntitySet collections hold child rows whose fldDocumentID equals this document's key.
	''' They are created in the constructor with callbacks and never replaced afterwards, only
	''' refilled through Assign.
	''' </summary>
	Private _tblDocumentHistories As EntitySet(Of tblDocumentHistory)
	
	Private _tblDocumentImages As EntitySet(Of tblDocumentImage)
	
	Private _tblDocumentReviews As EntitySet(Of tblDocumentReview)
	
	''' <summary>
	''' EntityRef holders for the parent rows; each starts unloaded, and once it has a loaded or
	''' assigned value the matching key property can no longer be set directly.
	''' </summary>
	Private _tblEmployee As EntityRef(Of tblEmployee)
	
	Private _tblContact As EntityRef(Of tblContact)
	
	Private _valTblFileType As EntityRef(Of valTblFileType)
	
	#End Region

	''' <summary>
	''' Wires each child collection to this instance's attach and detach methods, so an Add or
	''' Remove on the set also updates the child's tblDocument reference. The three EntityRef
	''' holders start empty and unloaded, which lets the key setters run until a parent is loaded or
	''' assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._tblDocumentHistories = New EntitySet(Of tblDocumentHistory)(AddressOf Me.attach_tblDocumentHistories, AddressOf Me.detach_tblDocumentHistories)
		Me._tblDocumentImages = New EntitySet(Of tblDocumentImage)(AddressOf Me.attach_tblDocumentImages, AddressOf Me.detach_tblDocumentImages)
		Me._tblDocumentReviews = New EntitySet(Of tblDocumentReview)(AddressOf Me.attach_tblDocumentReviews, AddressOf Me.detach_tblDocumentReviews)
		Me._tblEmployee = New EntityRef(Of tblEmployee)
		Me._tblContact = New EntityRef(Of tblContact)
		Me._valTblFileType = New EntityRef(Of valTblFileType)
	End Sub
	
	''' <summary>
	''' Identity primary key: the database assigns it on insert and AutoSync.OnInsert copies it back
	''' into the field. A new, unsaved document therefore reads 0, the Integer default, until the
	''' insert is submitted. Children link to this value through their own fldDocumentID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentID() As Integer
		Get
			Return Me._fldDocumentID
		End Get
		Set
			' Plain Integer comparison; assigning the same number raises no events, so a listener
			' never sees a no-op write.
			If ((Me._fldDocumentID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldDocumentID = value
				Me.SendPropertyChanged("fldDocumentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDocumentDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal and compares the dates otherwise.
			' Setting Nothing over Nothing, or the same date twice, raises nothing; Nothing over a
			' date, or the reverse, counts as a change.
			If (Me._fldDocumentDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentDate = value
				Me.SendPropertyChanged("fldDocumentDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentStaffID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentStaffID
		End Get
		Set
			' The value check comes first, so re-setting the current key is allowed even when the
			' employee reference is loaded; only a different key reaches the guard below.
			If (Me._fldDocumentStaffID.Equals(value) = false) Then
				' Once tblEmployee has been loaded or assigned, changing the raw key would leave
				' the reference pointing at another row, so the change is refused with
				' ForeignKeyReferenceAlreadyHasValueException. Change the employee through the
				' tblEmployee property instead, which rewrites this key itself.
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldDocumentStaffID = value
				Me.SendPropertyChanged("fldDocumentStaffID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentDeliveryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentDeliveryID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentDeliveryID
		End Get
		Set
			If (Me._fldDocumentDeliveryID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentDeliveryID = value
				Me.SendPropertyChanged("fldDocumentDeliveryID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentPrivate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentPrivate() As System.Nullable(Of Boolean)
		Get
			Return Me._fldDocumentPrivate
		End Get
		Set
			If (Me._fldDocumentPrivate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentPrivate = value
				Me.SendPropertyChanged("fldDocumentPrivate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentCompanyID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentCompanyID
		End Get
		Set
			If (Me._fldDocumentCompanyID.Equals(value) = false) Then
				' Same guard as the staff key, tied to the tblContact reference: once it is loaded
				' or assigned, change the company through tblContact.
				If Me._tblContact.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldDocumentCompanyID = value
				Me.SendPropertyChanged("fldDocumentCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentPath", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentPath() As String
		Get
			Return Me._fldDocumentPath
		End Get
		Set
			' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
			' side. A change of letter case therefore counts as a change, and Nothing and an empty
			' string are treated as different values.
			If (String.Equals(Me._fldDocumentPath, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentPath = value
				Me.SendPropertyChanged("fldDocumentPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentNote", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentNote() As String
		Get
			Return Me._fldDocumentNote
		End Get
		Set
			If (String.Equals(Me._fldDocumentNote, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentNote = value
				Me.SendPropertyChanged("fldDocumentNote")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentProjectID
		End Get
		Set
			If (Me._fldDocumentProjectID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentProjectID = value
				Me.SendPropertyChanged("fldDocumentProjectID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The length in DbType is not enforced by this setter; any string is stored in the field as
	''' given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentFileType", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentFileType() As String
		Get
			Return Me._fldDocumentFileType
		End Get
		Set
			If (String.Equals(Me._fldDocumentFileType, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentFileType = value
				Me.SendPropertyChanged("fldDocumentFileType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentAccessedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentAccessedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDocumentAccessedDate
		End Get
		Set
			If (Me._fldDocumentAccessedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentAccessedDate = value
				Me.SendPropertyChanged("fldDocumentAccessedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentModifiedDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDocumentModifiedDate
		End Get
		Set
			If (Me._fldDocumentModifiedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentModifiedDate = value
				Me.SendPropertyChanged("fldDocumentModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentFileTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentFileTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentFileTypeID
		End Get
		Set
			If (Me._fldDocumentFileTypeID.Equals(value) = false) Then
				' Same guard for the file-type reference; change it through valTblFileType, which
				' writes this key.
				If Me._valTblFileType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldDocumentFileTypeID = value
				Me.SendPropertyChanged("fldDocumentFileTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentFileName", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentFileName() As String
		Get
			Return Me._fldDocumentFileName
		End Get
		Set
			If (String.Equals(Me._fldDocumentFileName, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentFileName = value
				Me.SendPropertyChanged("fldDocumentFileName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentFileExtension", DbType:="NVarChar(16)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentFileExtension() As String
		Get
			Return Me._fldDocumentFileExtension
		End Get
		Set
			If (String.Equals(Me._fldDocumentFileExtension, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentFileExtension = value
				Me.SendPropertyChanged("fldDocumentFileExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSentToTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSentToTimeCard() As System.Nullable(Of Boolean)
		Get
			Return Me._fldSentToTimeCard
		End Get
		Set
			If (Me._fldSentToTimeCard.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSentToTimeCard = value
				Me.SendPropertyChanged("fldSentToTimeCard")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentScanPath", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentScanPath() As String
		Get
			Return Me._fldDocumentScanPath
		End Get
		Set
			If (String.Equals(Me._fldDocumentScanPath, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentScanPath = value
				Me.SendPropertyChanged("fldDocumentScanPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentActionDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentActionDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDocumentActionDate
		End Get
		Set
			If (Me._fldDocumentActionDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentActionDate = value
				Me.SendPropertyChanged("fldDocumentActionDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentArchiveDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentArchiveDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDocumentArchiveDate
		End Get
		Set
			If (Me._fldDocumentArchiveDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentArchiveDate = value
				Me.SendPropertyChanged("fldDocumentArchiveDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike fldDocumentStaffID, this staff key has no association and no guard, so there is no
	''' reference object to keep in step and it can be set at any time.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentAssignedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentAssignedStaffID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentAssignedStaffID
		End Get
		Set
			If (Me._fldDocumentAssignedStaffID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentAssignedStaffID = value
				Me.SendPropertyChanged("fldDocumentAssignedStaffID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored on its own; nothing in this class derives it from fldDocumentDate or any other date,
	''' so the values can disagree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentYear", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentYear() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentYear
		End Get
		Set
			If (Me._fldDocumentYear.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDocumentYear = value
				Me.SendPropertyChanged("fldDocumentYear")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookEntryID", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldOutlookEntryID() As String
		Get
			Return Me._fldOutlookEntryID
		End Get
		Set
			If (String.Equals(Me._fldOutlookEntryID, value) = false) Then
				Me.SendPropertyChanging
				Me._fldOutlookEntryID = value
				Me.SendPropertyChanged("fldOutlookEntryID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UploadDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property UploadDate() As System.Nullable(Of Date)
		Get
			Return Me._UploadDate
		End Get
		Set
			If (Me._UploadDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UploadDate = value
				Me.SendPropertyChanged("UploadDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not swap the EntitySet instance but calls Assign, which replaces its
	''' contents. The instance created in the constructor, with its attach and detach callbacks,
	''' stays in place.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentHistory", Storage:="_tblDocumentHistories", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID")>  _
	Public Property tblDocumentHistories() As EntitySet(Of tblDocumentHistory)
		Get
			Return Me._tblDocumentHistories
		End Get
		Set
			Me._tblDocumentHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentImage", Storage:="_tblDocumentImages", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID")>  _
	Public Property tblDocumentImages() As EntitySet(Of tblDocumentImage)
		Get
			Return Me._tblDocumentImages
		End Get
		Set
			Me._tblDocumentImages.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentReview", Storage:="_tblDocumentReviews", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID")>  _
	Public Property tblDocumentReviews() As EntitySet(Of tblDocumentReview)
		Get
			Return Me._tblDocumentReviews
		End Get
		Set
			Me._tblDocumentReviews.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Parent reference for fldDocumentStaffID, matched to the employee's fldEmployeeID; the
	''' document is also kept in that employee's tblDocuments collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblDocument", Storage:="_tblEmployee", ThisKey:="fldDocumentStaffID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
	Public Property tblEmployee() As tblEmployee
		Get
			Return Me._tblEmployee.Entity
		End Get
		Set
			Dim previousValue As tblEmployee = Me._tblEmployee.Entity
			' Proceeds when the new employee differs or when nothing has been loaded or assigned
			' yet. Because of the second case, the first assignment of Nothing still marks the
			' reference as assigned and clears the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before the document is removed from the old
					' parent's collection. Any reentrant call to this setter during that removal
					' then finds Nothing already stored and does no second round of work.
					Me._tblEmployee.Entity = Nothing
					previousValue.tblDocuments.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblDocuments.Add(Me)
					' The key field is written directly rather than through fldDocumentStaffID,
					' whose setter would throw now that the reference is assigned. For an employee
					' with fldEmployeeID 7 the document's key becomes 7, and only a change named
					' tblEmployee is announced, not one for fldDocumentStaffID.
					Me._fldDocumentStaffID = value.fldEmployeeID
				Else
					' Removing the employee also empties the key, so the row is saved with a NULL
					' staff ID.
					Me._fldDocumentStaffID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the contact: its fldContactID is copied into fldDocumentCompanyID, and the
	''' document moves between the contacts' tblDocuments collections.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblContact_tblDocument", Storage:="_tblContact", ThisKey:="fldDocumentCompanyID", OtherKey:="fldContactID", IsForeignKey:=true)>  _
	Public Property tblContact() As tblContact
		Get
			Return Me._tblContact.Entity
		End Get
		Set
			Dim previousValue As tblContact = Me._tblContact.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblContact.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblContact.Entity = Nothing
					previousValue.tblDocuments.Remove(Me)
				End If
				Me._tblContact.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblDocuments.Add(Me)
					Me._fldDocumentCompanyID = value.fldContactID
				Else
					Me._fldDocumentCompanyID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblContact")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the file type, copying fldFileTypeID into fldDocumentFileTypeID and moving
	''' the document between file types' tblDocuments collections.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblFileType_tblDocument", Storage:="_valTblFileType", ThisKey:="fldDocumentFileTypeID", OtherKey:="fldFileTypeID", IsForeignKey:=true)>  _
	Public Property valTblFileType() As valTblFileType
		Get
			Return Me._valTblFileType.Entity
		End Get
		Set
			Dim previousValue As valTblFileType = Me._valTblFileType.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._valTblFileType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._valTblFileType.Entity = Nothing
					previousValue.tblDocuments.Remove(Me)
				End If
				Me._valTblFileType.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblDocuments.Add(Me)
					Me._fldDocumentFileTypeID = value.fldFileTypeID
				Else
					Me._fldDocumentFileTypeID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("valTblFileType")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before every field write, so a listener can record the entity's values before they
	''' change. PropertyChangingEvent is the hidden backing field of the event, and the Nothing test
	''' skips the call when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after a write with the public property name, or with the association name for
	''' reference setters. Unlike the changing event, it builds new args each time because the name
	''' varies.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' EntitySet callback for Add: raises this document's changing event, then points the child's
	''' tblDocument at this instance so the child and this collection agree.
	''' </summary>
	Private Sub attach_tblDocumentHistories(ByVal entity As tblDocumentHistory)
		Me.SendPropertyChanging
		entity.tblDocument = Me
	End Sub
	
	''' <summary>
	''' Callback for Remove: clears the child's tblDocument, so the child no longer refers to this
	''' document after leaving the collection.
	''' </summary>
	Private Sub detach_tblDocumentHistories(ByVal entity As tblDocumentHistory)
		Me.SendPropertyChanging
		entity.tblDocument = Nothing
	End Sub
	
	''' <summary>
	''' The same pair of callbacks for image rows.
	''' </summary>
	Private Sub attach_tblDocumentImages(ByVal entity As tblDocumentImage)
		Me.SendPropertyChanging
		entity.tblDocument = Me
	End Sub
	
	Private Sub detach_tblDocumentImages(ByVal entity As tblDocumentImage)
		Me.SendPropertyChanging
		entity.tblDocument = Nothing
	End Sub
	
	''' <summary>
	''' The same pair of callbacks for review rows.
	''' </summary>
	Private Sub attach_tblDocumentReviews(ByVal entity As tblDocumentReview)
		Me.SendPropertyChanging
		entity.tblDocument = Me
	End Sub
	
	Private Sub detach_tblDocumentReviews(ByVal entity As tblDocumentReview)
		Me.SendPropertyChanging
		entity.tblDocument = Nothing
	End Sub
End Class

''' <summary>
''' Entity for one billing-rate row, linked to an employee through fldBillingRateEmployeeID and
''' carrying several Money amounts mapped to Decimal. Its columns set no UpdateCheck, so LINQ to SQL
''' uses the default Always. Each update compares the original values of every column, so a row
''' changed elsewhere since loading is reported as a change conflict instead of being overwritten.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblEmployeeBillingRates")>  _
Public Class tblEmployeeBillingRate
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Same shared empty-name args as in tblDocument, one instance for this class.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Members"

	Private _fldBillingRateID As Integer
	
	Private _fldBillingRateWorkCodeID As System.Nullable(Of Integer)
	
	Private _fldBillingRateAmount As System.Nullable(Of Decimal)
	
	Private _fldBillingRateEmployeeID As System.Nullable(Of Integer)
	
	Private _fldBillingRateTier1Amount As System.Nullable(Of Decimal)
	
	Private _fldBillingRateTier2Amount As System.Nullable(Of Decimal)
	
	Private _fldStaffRate As System.Nullable(Of Decimal)
	
	''' <summary>
	''' EntityRef for the owning employee; it is unloaded at construction, and
	''' fldBillingRateEmployeeID is locked once it is loaded or assigned.
	''' </summary>
	Private _tblEmployee As EntityRef(Of tblEmployee)
	
	#End Region

	Public Sub New()
		MyBase.New
		Me._tblEmployee = New EntityRef(Of tblEmployee)
	End Sub
	
	''' <summary>
	''' Identity key filled from the database on insert and copied back by AutoSync.OnInsert; a new
	''' rate reads 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property fldBillingRateID() As Integer
		Get
			Return Me._fldBillingRateID
		End Get
		Set
			If ((Me._fldBillingRateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldBillingRateID = value
				Me.SendPropertyChanged("fldBillingRateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateWorkCodeID", DbType:="Int")>  _
	Public Property fldBillingRateWorkCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldBillingRateWorkCodeID
		End Get
		Set
			If (Me._fldBillingRateWorkCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingRateWorkCodeID = value
				Me.SendPropertyChanged("fldBillingRateWorkCodeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Decimal equality compares numeric values, so 10.0 and 10.00 count as equal and
	''' raise nothing. Any change from or to Nothing is a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateAmount", DbType:="Money")>  _
	Public Property fldBillingRateAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldBillingRateAmount
		End Get
		Set
			If (Me._fldBillingRateAmount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingRateAmount = value
				Me.SendPropertyChanged("fldBillingRateAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateEmployeeID", DbType:="Int")>  _
	Public Property fldBillingRateEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldBillingRateEmployeeID
		End Get
		Set
			If (Me._fldBillingRateEmployeeID.Equals(value) = false) Then
				' Same guard as in tblDocument: once tblEmployee is loaded or assigned, change the
				' employee through that property.
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldBillingRateEmployeeID = value
				Me.SendPropertyChanged("fldBillingRateEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateTier1Amount", DbType:="Money")>  _
	Public Property fldBillingRateTier1Amount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldBillingRateTier1Amount
		End Get
		Set
			If (Me._fldBillingRateTier1Amount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingRateTier1Amount = value
				Me.SendPropertyChanged("fldBillingRateTier1Amount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingRateTier2Amount", DbType:="Money")>  _
	Public Property fldBillingRateTier2Amount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldBillingRateTier2Amount
		End Get
		Set
			If (Me._fldBillingRateTier2Amount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingRateTier2Amount = value
				Me.SendPropertyChanged("fldBillingRateTier2Amount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffRate", DbType:="Money")>  _
	Public Property fldStaffRate() As System.Nullable(Of Decimal)
		Get
			Return Me._fldStaffRate
		End Get
		Set
			If (Me._fldStaffRate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStaffRate = value
				Me.SendPropertyChanged("fldStaffRate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Parent reference for fldBillingRateEmployeeID, matched to the employee's fldEmployeeID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblEmployeeBillingRate", Storage:="_tblEmployee", ThisKey:="fldBillingRateEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
	Public Property tblEmployee() As tblEmployee
		Get
			Return Me._tblEmployee.Entity
		End Get
		Set
			' Mirrors tblDocument.tblEmployee, but moves the rate between employees'
			' tblEmployeeBillingRates collections. It copies fldEmployeeID into
			' fldBillingRateEmployeeID without raising a change for that key.
			Dim previousValue As tblEmployee = Me._tblEmployee.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblEmployee.Entity = Nothing
					previousValue.tblEmployeeBillingRates.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblEmployeeBillingRates.Add(Me)
					Me._fldBillingRateEmployeeID = value.fldEmployeeID
				Else
					Me._fldBillingRateEmployeeID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Same event helpers as tblDocument; this class has no child collections, so only its property
	''' setters call them.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
