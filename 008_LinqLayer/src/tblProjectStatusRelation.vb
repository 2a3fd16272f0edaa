' Maps rows of dbo.tblProjectStatusRelation, each linking one tblProject row to one
' tblProjectStatus row through two nullable key columns. Each key has a matching reference
' property. Setting a reference removes this row from the old parent's collection, adds it to the
' new one and copies the parent's key into the field, while setting a raw key is refused once its
' reference is loaded or assigned. Unlike tblProjectStatus, these columns name no UpdateCheck, so
' the LINQ to SQL default applies on save.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectStatusRelation")>  _
Public Class tblProjectStatusRelation
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared argument instance with an empty name, so PropertyChanging never says which
	''' property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldID As Integer
	
	Private _fldProjectID As System.Nullable(Of Integer)
	
	Private _fldProjectStatusID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Both references start empty, so their keys can be set directly until a parent is loaded or
	''' assigned.
	''' </summary>
	Private _tblProject As EntityRef(Of tblProject)
	
	Private _tblProjectStatus As EntityRef(Of tblProjectStatus)
	
	Public Sub New()
		MyBase.New
		Me._tblProject = CType(Nothing,EntityRef(Of tblProject))
		Me._tblProjectStatus = CType(Nothing,EntityRef(Of tblProjectStatus))
	End Sub
	
	''' <summary>
	''' Identity primary key, copied back into this property after an insert, so it reads 0 before
	''' the row is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property fldID() As Integer
		Get
			Return Me._fldID
		End Get
		Set
			If ((Me._fldID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldID = value
				Me.SendPropertyChanged("fldID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectID", DbType:="Int")>  _
	Public Property fldProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectID
		End Get
		Set
			If (Me._fldProjectID.Equals(value) = false) Then
				' Once tblProject has been loaded or assigned, the raw key is locked, so change
				' the link through the tblProject property instead.
				If Me._tblProject.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectID = value
				Me.SendPropertyChanged("fldProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusID", DbType:="Int")>  _
	Public Property fldProjectStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectStatusID
		End Get
		Set
			If (Me._fldProjectStatusID.Equals(value) = false) Then
				If Me._tblProjectStatus.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectStatusID = value
				Me.SendPropertyChanged("fldProjectStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblProjectStatusRelation", Storage:="_tblProject", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			' Enters on a real change, or on the first assignment to a never-loaded reference,
			' even when that assignment is Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is emptied before removal, so any re-entrant call with Nothing
				' finds nothing to change and returns.
				If (previousValue Is Nothing = false) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblProjectStatusRelations.Remove(Me)
				End If
				Me._tblProject.Entity = value
				If (value Is Nothing = false) Then
					' The parent's key is copied into the field, not through fldProjectID, whose
					' setter would now throw.
					value.tblProjectStatusRelations.Add(Me)
					Me._fldProjectID = CType(value.fldProjectID,Integer)
				Else
					Me._fldProjectID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProjectStatus_tblProjectStatusRelation", Storage:="_tblProjectStatus", ThisKey:="fldProjectStatusID", OtherKey:="fldStatusID", IsForeignKey:=true)>  _
	Public Property tblProjectStatus() As tblProjectStatus
		Get
			Return Me._tblProjectStatus.Entity
		End Get
		Set
			Dim previousValue As tblProjectStatus = Me._tblProjectStatus.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProjectStatus.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing = false) Then
					Me._tblProjectStatus.Entity = Nothing
					previousValue.tblProjectStatusRelations.Remove(Me)
				End If
				Me._tblProjectStatus.Entity = value
				If (value Is Nothing = false) Then
					value.tblProjectStatusRelations.Add(Me)
					' For a status that has not yet been inserted, fldStatusID still holds 0, so
					' the key copied here is 0 at this point.
					Me._fldProjectStatusID = CType(value.fldStatusID,Integer)
				Else
					Me._fldProjectStatusID = CType(Nothing,System.Nullable(Of Integer))
				End If
				' Only the association's name is reported, not fldProjectStatusID, although that
				' key may have changed.
				Me.SendPropertyChanged("tblProjectStatus")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Me.PropertyChangingEvent Is Nothing = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Me.PropertyChangedEvent Is Nothing = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
