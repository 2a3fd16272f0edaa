Option Strict Off
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblEmployeeReview")> _
Public Class tblEmployeeReview
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldEmployeeReviewID As Integer
	
	Private _fldEmployeeReviewEmpID As System.Nullable(Of Integer)
	
	Private _fldEmployeeReviewDate As System.Nullable(Of Date)
	
	Private _fldEmployeeReviewNote As String
	
	Private _fldEmployeeReviewerID As System.Nullable(Of Integer)
	
	Private _fldEmployeeReviewGrade As String
	
	Private _fldEmployeeReviewPeriod As String
	
	Private _fldEmployeeReviewPerformance As String
	
	Private _fldEmployeeReviewProductivity As String
	
	Private _fldEmployeeReviewOrganization As String
	
	Private _fldEmployeeReviewSkills As String
	
	Private _fldEmployeeReviewOther As String
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblEmployee As EntityRef(Of tblEmployee)

	Public Sub New()
		MyBase.New
		Me._tblEmployee = CType(Nothing,EntityRef(Of tblEmployee))
	End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewID() As Integer
		Get
			Return Me._fldEmployeeReviewID
		End Get
		Set
			If ((Me._fldEmployeeReviewID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewID = value
				Me.SendPropertyChanged("fldEmployeeReviewID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewEmpID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewEmpID() As System.Nullable(Of Integer)
		Get
			Return Me._fldEmployeeReviewEmpID
		End Get
		Set
			If (Me._fldEmployeeReviewEmpID.Equals(value) = false) Then
				If Me._tblEmployee.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldEmployeeReviewEmpID = value
				Me.SendPropertyChanged("fldEmployeeReviewEmpID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewDate() As System.Nullable(Of Date)
		Get
			Return Me._fldEmployeeReviewDate
		End Get
		Set
			If (Me._fldEmployeeReviewDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewDate = value
				Me.SendPropertyChanged("fldEmployeeReviewDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewNote", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewNote() As String
		Get
			Return Me._fldEmployeeReviewNote
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewNote, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewNote = value
				Me.SendPropertyChanged("fldEmployeeReviewNote")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewerID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewerID() As System.Nullable(Of Integer)
		Get
			Return Me._fldEmployeeReviewerID
		End Get
		Set
			If (Me._fldEmployeeReviewerID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewerID = value
				Me.SendPropertyChanged("fldEmployeeReviewerID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewGrade", DbType:="NVarChar(2)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewGrade() As String
		Get
			Return Me._fldEmployeeReviewGrade
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewGrade, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewGrade = value
				Me.SendPropertyChanged("fldEmployeeReviewGrade")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewPeriod", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewPeriod() As String
		Get
			Return Me._fldEmployeeReviewPeriod
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewPeriod, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewPeriod = value
				Me.SendPropertyChanged("fldEmployeeReviewPeriod")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewPerformance", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewPerformance() As String
		Get
			Return Me._fldEmployeeReviewPerformance
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewPerformance, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewPerformance = value
				Me.SendPropertyChanged("fldEmployeeReviewPerformance")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewProductivity", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewProductivity() As String
		Get
			Return Me._fldEmployeeReviewProductivity
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewProductivity, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewProductivity = value
				Me.SendPropertyChanged("fldEmployeeReviewProductivity")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewOrganization", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewOrganization() As String
		Get
			Return Me._fldEmployeeReviewOrganization
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewOrganization, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewOrganization = value
				Me.SendPropertyChanged("fldEmployeeReviewOrganization")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewSkills", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewSkills() As String
		Get
			Return Me._fldEmployeeReviewSkills
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewSkills, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewSkills = value
				Me.SendPropertyChanged("fldEmployeeReviewSkills")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeReviewOther", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeReviewOther() As String
		Get
			Return Me._fldEmployeeReviewOther
		End Get
		Set
			If (String.Equals(Me._fldEmployeeReviewOther, value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeReviewOther = value
				Me.SendPropertyChanged("fldEmployeeReviewOther")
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

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblEmployeeReview", Storage:="_tblEmployee", ThisKey:="fldEmployeeReviewEmpID", OtherKey:="fldEmployeeID", IsForeignKey:=true)>  _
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
					previousValue.tblEmployeeReviews.Remove(Me)
				End If
				Me._tblEmployee.Entity = value
				If (Not (value) Is Nothing) Then
					value.tblEmployeeReviews.Add(Me)
					Me._fldEmployeeReviewEmpID = value.fldEmployeeID
				Else
					Me._fldEmployeeReviewEmpID = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblEmployee")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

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
