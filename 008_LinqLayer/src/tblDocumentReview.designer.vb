Option Strict On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Maps one row of tblDocumentReviews. Each entry links to one document and one employee
''' through nullable keys.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDocumentReviews")>  _
Public Class tblDocumentReview
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared across all entries, so each set avoids allocating a new args
	''' object.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _fldDocumentReviewID As Integer
	
	Private _fldDocumentID As System.Nullable(Of Integer)
	
	Private _fldEmployeeID As System.Nullable(Of Integer)
	
	Private _fldDate As System.Nullable(Of Date)
	
	Private _fldSubject As String
	
	Private _fldNotes As String
	
	Private _fldCompleted As System.Nullable(Of Boolean)
	
	Private _fldPriority As System.Nullable(Of Integer)
	
	Private _fldFrom As System.Nullable(Of Integer)
	
	Private _fldActivityListOn As System.Nullable(Of Boolean)
	
	Private _fldActivityListUnit As System.Nullable(Of Integer)
	
	Private _fldActivityListValue As System.Nullable(Of Integer)
	
	Private _fldPopupOn As System.Nullable(Of Boolean)
	
	Private _fldPopupUnit As System.Nullable(Of Integer)
	
	Private _fldPopupValue As System.Nullable(Of Integer)
	
	Private _fldSentToTimeCard As System.Nullable(Of Boolean)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblDocument As EntityRef(Of tblDocument)
	
	Private _tblEmployee As EntityRef(Of tblEmployee)
	
	Public Sub New()
		MyBase.New
		' EntityRef is a structure, so this leaves both references neither loaded nor
		' assigned. That lets the key setters run before any reference is set.
		Me._tblDocument = CType(Nothing, EntityRef(Of tblDocument))
		Me._tblEmployee = CType(Nothing, EntityRef(Of tblEmployee))
	End Sub
	
	''' <summary>
	''' The database assigns the identity on insert, and the value is read back then. A new
	''' entry holds 0 until it is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentReviewID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentReviewID() As Integer
		Get
			Return Me._fldDocumentReviewID
		End Get
		Set
			If ((Me._fldDocumentReviewID = value)  _
						= false) Then
				' Changing must be raised before the field is written, so listeners see the
				' old value first.
				Me.SendPropertyChanging
				Me._fldDocumentReviewID = value
				Me.SendPropertyChanged("fldDocumentReviewID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDocumentID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDocumentID
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing but not to 0, so going from
			' Nothing to 0 counts as a change.
			If (Me._fldDocumentID.Equals(value) = false) Then
				' The key cannot be changed once the document reference is loaded or assigned,
				' because the key and the reference would then disagree. Change it through
				' tblDocument instead. This only throws when the value actually differs.
				If Me._tblDocument.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldDocumentID = value
				Me.SendPropertyChanged("fldDocumentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldEmployeeID
		End Get
		Set
			If (Me._fldEmployeeID.Equals(value) = false) Then
				' As with the document key, this throws once the employee reference is loaded
				' or assigned. Change it through tblEmployee instead.
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldEmployeeID = value
				Me.SendPropertyChanged("fldEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDate() As System.Nullable(Of Date)
		Get
			Return Me._fldDate
		End Get
		Set
			If (Me._fldDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDate = value
				Me.SendPropertyChanged("fldDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSubject", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSubject() As String
		Get
			Return Me._fldSubject
		End Get
		Set
			' The shared String.Equals accepts Nothing on both sides, and Nothing differs from
			' an empty string. The column holds 100 characters, and longer text is not cut
			' here.
			If (String.Equals(Me._fldSubject, value) = false) Then
				Me.SendPropertyChanging
				Me._fldSubject = value
				Me.SendPropertyChanged("fldSubject")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCompleted() As System.Nullable(Of Boolean)
		Get
			Return Me._fldCompleted
		End Get
		Set
			If (Me._fldCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCompleted = value
				Me.SendPropertyChanged("fldCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPriority", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPriority() As System.Nullable(Of Integer)
		Get
			Return Me._fldPriority
		End Get
		Set
			If (Me._fldPriority.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPriority = value
				Me.SendPropertyChanged("fldPriority")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFrom", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldFrom() As System.Nullable(Of Integer)
		Get
			Return Me._fldFrom
		End Get
		Set
			If (Me._fldFrom.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldFrom = value
				Me.SendPropertyChanged("fldFrom")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActivityListOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActivityListOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldActivityListOn
		End Get
		Set
			If (Me._fldActivityListOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActivityListOn = value
				Me.SendPropertyChanged("fldActivityListOn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActivityListUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActivityListUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldActivityListUnit
		End Get
		Set
			If (Me._fldActivityListUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActivityListUnit = value
				Me.SendPropertyChanged("fldActivityListUnit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActivityListValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldActivityListValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldActivityListValue
		End Get
		Set
			If (Me._fldActivityListValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldActivityListValue = value
				Me.SendPropertyChanged("fldActivityListValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPopupOn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPopupOn() As System.Nullable(Of Boolean)
		Get
			Return Me._fldPopupOn
		End Get
		Set
			If (Me._fldPopupOn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPopupOn = value
				Me.SendPropertyChanged("fldPopupOn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPopupUnit", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPopupUnit() As System.Nullable(Of Integer)
		Get
			Return Me._fldPopupUnit
		End Get
		Set
			If (Me._fldPopupUnit.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPopupUnit = value
				Me.SendPropertyChanged("fldPopupUnit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPopupValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldPopupValue() As System.Nullable(Of Integer)
		Get
			Return Me._fldPopupValue
		End Get
		Set
			If (Me._fldPopupValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldPopupValue = value
				Me.SendPropertyChanged("fldPopupValue")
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
	
	''' <summary>
	''' The rowversion column is the version column, so concurrency checks on update rely on it
	''' alone. This is why every other column uses UpdateCheck.Never. The database writes it,
	''' and it is read back after every insert and update.
	''' </summary>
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
	
	''' <summary>
	''' The reference and its key stay in step. Setting the reference moves this entry between
	''' the documents' review collections and copies the document's key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentReview", Storage:="_tblDocument", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID", IsForeignKey:=true)>  _
	Public Property tblDocument() As tblDocument
		Get
			Return Me._tblDocument.Entity
		End Get
		Set
			Dim previousValue As tblDocument = Me._tblDocument.Entity
			' Also runs when the value is equal but the reference was never loaded or
			' assigned, so the first assignment marks the reference as assigned even if it is
			' Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblDocument.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Clears the reference before removing this entry from the old document's
				' collection, so the entry no longer points at that document while the
				' collection is updated.
				If (Not (previousValue) Is Nothing) Then
					Me._tblDocument.Entity = Nothing
					previousValue.tblDocumentReviews.Remove(Me)
				End If
				Me._tblDocument.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblDocumentReviews.Add(Me)
					' Writes the backing field directly. Going through fldDocumentID would
					' throw here, since the reference has just been assigned. No separate
					' change event is raised for the key.
					Me._fldDocumentID = value.fldDocumentID
				Else
					' Setting the document to Nothing also sets the key to Nothing.
					Me._fldDocumentID = Nothing
				End If
				Me.SendPropertyChanged("tblDocument")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblDocumentReview", Storage:="_tblEmployee", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
	Public Property tblEmployee() As tblEmployee
		Get
			Return Me._tblEmployee.Entity
		End Get
		Set
			Dim previousValue As tblEmployee = Me._tblEmployee.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tblEmployee.Entity = Nothing
					previousValue.tblDocumentReviews.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblDocumentReviews.Add(Me)
					' Bypasses the fldEmployeeID setter, which would throw now that the
					' reference is assigned.
					Me._fldEmployeeID = value.fldEmployeeID
				Else
					Me._fldEmployeeID = Nothing
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Every property raises this with the one shared, empty-named args, so listeners
		' cannot tell which property is about to change.
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
