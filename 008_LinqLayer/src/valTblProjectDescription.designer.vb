Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.valTblProjectDescriptions")>  _
Public Class valTblProjectDescription
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldProjectDescID As Integer
	
	Private _fldProjectDescription As String
	
	Private _fldProjectDescType As System.Nullable(Of Integer)
	
	Private _fldProjectDescDueDateCount As System.Nullable(Of Integer)
	
	Private _fldProjectDescFirstDueDateMonths As System.Nullable(Of Double)
	
	Private _fldProjectDescFirstDueDateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDescSecondDueDateMonths As System.Nullable(Of Double)
	
	Private _fldProjectDescSecondDueDateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDescThirdDueDateMonths As System.Nullable(Of Double)
	
	Private _fldProjectDescThirdDueDateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDescEstimateCount As System.Nullable(Of Integer)
	
	Private _fldProjectDesc1stEstimateMonths As System.Nullable(Of Integer)
	
	Private _fldProjectDesc1stEstimateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDesc2ndEstimateMonths As System.Nullable(Of Integer)
	
	Private _fldProjectDesc2ndEstimateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDesc3rdEstimateMonths As System.Nullable(Of Integer)
	
	Private _fldProjectDesc3rdEstimateDays As System.Nullable(Of Integer)
	
	Private _fldProjectDesc4thEstimateMonths As System.Nullable(Of Integer)
	
	Private _fldProjectDesc4thEstimateDays As System.Nullable(Of Integer)
	
	Private _fldCurrent As System.Nullable(Of Boolean)
	
	Private _fldKey As String
	
	Private _bolTaxProject As System.Nullable(Of Boolean)
	
	Private _lngReoccurValue As System.Nullable(Of Integer)
	
	Private _fldUseFYE As System.Nullable(Of Boolean)
	
	Private _fldSkipDaysOff As System.Nullable(Of Integer)
	
	Private _fldTaxYearFlag As System.Nullable(Of Boolean)
	
	Private _fldUseOffsets As System.Nullable(Of Boolean)
	
	Private _fldProjectUseStatusGroups As System.Nullable(Of Boolean)
	
	Private _fldProjectEnforceStatusOrder As System.Nullable(Of Boolean)
	
	Private _fldProjectAllowMultipleStatuses As System.Nullable(Of Boolean)
	
	Private _fldProjectCreateStatusGroups As System.Nullable(Of Boolean)
	
	Private _fldProjectDefaultStatusID As System.Nullable(Of Integer)
	
	Private _fldProjectStatusOptionsSource As System.Nullable(Of Integer)
	
	Private _fldDefaultBudgetHours As System.Nullable(Of Integer)
	
	Private _fldDefaultBudgetDollars As System.Nullable(Of Decimal)
	
	Private _fldDefaultBudgetFee As System.Nullable(Of Decimal)
	
	Private _fldDefaultWorkCodeID As System.Nullable(Of Integer)
	
	Private _fldAutoFillStatusBegin As System.Nullable(Of Boolean)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _fldBillingDesc As String
	
	Private _fldUseProjectBilling As System.Nullable(Of Boolean)
	
	Private _fldQBListID As String
	
	Private _fldQBErrorDescription As String
	
	Private _fldQBDirty As System.Nullable(Of Boolean)
	
	Private _tblProjects As EntitySet(Of tblProject)
	
	Public Sub New()
		MyBase.New
		Me._tblProjects = New EntitySet(Of tblProject)(AddressOf Me.attach_tblProjects, AddressOf Me.detach_tblProjects)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescID() As Integer
		Get
			Return Me._fldProjectDescID
		End Get
		Set
			If ((Me._fldProjectDescID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescID = value
				Me.SendPropertyChanged("fldProjectDescID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescription", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescription() As String
		Get
			Return Me._fldProjectDescription
		End Get
		Set
			If (String.Equals(Me._fldProjectDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescription = value
				Me.SendPropertyChanged("fldProjectDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescType", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescType() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescType
		End Get
		Set
			If (Me._fldProjectDescType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescType = value
				Me.SendPropertyChanged("fldProjectDescType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescDueDateCount", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescDueDateCount() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescDueDateCount
		End Get
		Set
			If (Me._fldProjectDescDueDateCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescDueDateCount = value
				Me.SendPropertyChanged("fldProjectDescDueDateCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescFirstDueDateMonths", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescFirstDueDateMonths() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectDescFirstDueDateMonths
		End Get
		Set
			If (Me._fldProjectDescFirstDueDateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescFirstDueDateMonths = value
				Me.SendPropertyChanged("fldProjectDescFirstDueDateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescFirstDueDateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescFirstDueDateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescFirstDueDateDays
		End Get
		Set
			If (Me._fldProjectDescFirstDueDateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescFirstDueDateDays = value
				Me.SendPropertyChanged("fldProjectDescFirstDueDateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescSecondDueDateMonths", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescSecondDueDateMonths() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectDescSecondDueDateMonths
		End Get
		Set
			If (Me._fldProjectDescSecondDueDateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescSecondDueDateMonths = value
				Me.SendPropertyChanged("fldProjectDescSecondDueDateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescSecondDueDateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescSecondDueDateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescSecondDueDateDays
		End Get
		Set
			If (Me._fldProjectDescSecondDueDateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescSecondDueDateDays = value
				Me.SendPropertyChanged("fldProjectDescSecondDueDateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescThirdDueDateMonths", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescThirdDueDateMonths() As System.Nullable(Of Double)
		Get
			Return Me._fldProjectDescThirdDueDateMonths
		End Get
		Set
			If (Me._fldProjectDescThirdDueDateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescThirdDueDateMonths = value
				Me.SendPropertyChanged("fldProjectDescThirdDueDateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescThirdDueDateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescThirdDueDateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescThirdDueDateDays
		End Get
		Set
			If (Me._fldProjectDescThirdDueDateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescThirdDueDateDays = value
				Me.SendPropertyChanged("fldProjectDescThirdDueDateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescEstimateCount", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDescEstimateCount() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDescEstimateCount
		End Get
		Set
			If (Me._fldProjectDescEstimateCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescEstimateCount = value
				Me.SendPropertyChanged("fldProjectDescEstimateCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc1stEstimateMonths", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc1stEstimateMonths() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc1stEstimateMonths
		End Get
		Set
			If (Me._fldProjectDesc1stEstimateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc1stEstimateMonths = value
				Me.SendPropertyChanged("fldProjectDesc1stEstimateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc1stEstimateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc1stEstimateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc1stEstimateDays
		End Get
		Set
			If (Me._fldProjectDesc1stEstimateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc1stEstimateDays = value
				Me.SendPropertyChanged("fldProjectDesc1stEstimateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc2ndEstimateMonths", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc2ndEstimateMonths() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc2ndEstimateMonths
		End Get
		Set
			If (Me._fldProjectDesc2ndEstimateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc2ndEstimateMonths = value
				Me.SendPropertyChanged("fldProjectDesc2ndEstimateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc2ndEstimateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc2ndEstimateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc2ndEstimateDays
		End Get
		Set
			If (Me._fldProjectDesc2ndEstimateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc2ndEstimateDays = value
				Me.SendPropertyChanged("fldProjectDesc2ndEstimateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc3rdEstimateMonths", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc3rdEstimateMonths() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc3rdEstimateMonths
		End Get
		Set
			If (Me._fldProjectDesc3rdEstimateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc3rdEstimateMonths = value
				Me.SendPropertyChanged("fldProjectDesc3rdEstimateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc3rdEstimateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc3rdEstimateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc3rdEstimateDays
		End Get
		Set
			If (Me._fldProjectDesc3rdEstimateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc3rdEstimateDays = value
				Me.SendPropertyChanged("fldProjectDesc3rdEstimateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc4thEstimateMonths", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc4thEstimateMonths() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc4thEstimateMonths
		End Get
		Set
			If (Me._fldProjectDesc4thEstimateMonths.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc4thEstimateMonths = value
				Me.SendPropertyChanged("fldProjectDesc4thEstimateMonths")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDesc4thEstimateDays", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDesc4thEstimateDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDesc4thEstimateDays
		End Get
		Set
			If (Me._fldProjectDesc4thEstimateDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDesc4thEstimateDays = value
				Me.SendPropertyChanged("fldProjectDesc4thEstimateDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldCurrent() As System.Nullable(Of Boolean)
		Get
			Return Me._fldCurrent
		End Get
		Set
			If (Me._fldCurrent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrent = value
				Me.SendPropertyChanged("fldCurrent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldKey", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldKey() As String
		Get
			Return Me._fldKey
		End Get
		Set
			If (String.Equals(Me._fldKey, value) = false) Then
				Me.SendPropertyChanging
				Me._fldKey = value
				Me.SendPropertyChanged("fldKey")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bolTaxProject", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property bolTaxProject() As System.Nullable(Of Boolean)
		Get
			Return Me._bolTaxProject
		End Get
		Set
			If (Me._bolTaxProject.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bolTaxProject = value
				Me.SendPropertyChanged("bolTaxProject")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lngReoccurValue", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lngReoccurValue() As System.Nullable(Of Integer)
		Get
			Return Me._lngReoccurValue
		End Get
		Set
			If (Me._lngReoccurValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lngReoccurValue = value
				Me.SendPropertyChanged("lngReoccurValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUseFYE", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldUseFYE() As System.Nullable(Of Boolean)
		Get
			Return Me._fldUseFYE
		End Get
		Set
			If (Me._fldUseFYE.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldUseFYE = value
				Me.SendPropertyChanged("fldUseFYE")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSkipDaysOff", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldSkipDaysOff() As System.Nullable(Of Integer)
		Get
			Return Me._fldSkipDaysOff
		End Get
		Set
			If (Me._fldSkipDaysOff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldSkipDaysOff = value
				Me.SendPropertyChanged("fldSkipDaysOff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTaxYearFlag", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTaxYearFlag() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTaxYearFlag
		End Get
		Set
			If (Me._fldTaxYearFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTaxYearFlag = value
				Me.SendPropertyChanged("fldTaxYearFlag")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUseOffsets", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldUseOffsets() As System.Nullable(Of Boolean)
		Get
			Return Me._fldUseOffsets
		End Get
		Set
			If (Me._fldUseOffsets.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldUseOffsets = value
				Me.SendPropertyChanged("fldUseOffsets")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectUseStatusGroups", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectUseStatusGroups() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectUseStatusGroups
		End Get
		Set
			If (Me._fldProjectUseStatusGroups.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectUseStatusGroups = value
				Me.SendPropertyChanged("fldProjectUseStatusGroups")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEnforceStatusOrder", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectEnforceStatusOrder() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectEnforceStatusOrder
		End Get
		Set
			If (Me._fldProjectEnforceStatusOrder.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectEnforceStatusOrder = value
				Me.SendPropertyChanged("fldProjectEnforceStatusOrder")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectAllowMultipleStatuses", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectAllowMultipleStatuses() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectAllowMultipleStatuses
		End Get
		Set
			If (Me._fldProjectAllowMultipleStatuses.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectAllowMultipleStatuses = value
				Me.SendPropertyChanged("fldProjectAllowMultipleStatuses")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectCreateStatusGroups", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectCreateStatusGroups() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectCreateStatusGroups
		End Get
		Set
			If (Me._fldProjectCreateStatusGroups.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCreateStatusGroups = value
				Me.SendPropertyChanged("fldProjectCreateStatusGroups")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDefaultStatusID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectDefaultStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectDefaultStatusID
		End Get
		Set
			If (Me._fldProjectDefaultStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDefaultStatusID = value
				Me.SendPropertyChanged("fldProjectDefaultStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusOptionsSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectStatusOptionsSource() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectStatusOptionsSource
		End Get
		Set
			If (Me._fldProjectStatusOptionsSource.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectStatusOptionsSource = value
				Me.SendPropertyChanged("fldProjectStatusOptionsSource")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultBudgetHours", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDefaultBudgetHours() As System.Nullable(Of Integer)
		Get
			Return Me._fldDefaultBudgetHours
		End Get
		Set
			If (Me._fldDefaultBudgetHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDefaultBudgetHours = value
				Me.SendPropertyChanged("fldDefaultBudgetHours")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultBudgetDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDefaultBudgetDollars() As System.Nullable(Of Decimal)
		Get
			Return Me._fldDefaultBudgetDollars
		End Get
		Set
			If (Me._fldDefaultBudgetDollars.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDefaultBudgetDollars = value
				Me.SendPropertyChanged("fldDefaultBudgetDollars")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultBudgetFee", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDefaultBudgetFee() As System.Nullable(Of Decimal)
		Get
			Return Me._fldDefaultBudgetFee
		End Get
		Set
			If (Me._fldDefaultBudgetFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDefaultBudgetFee = value
				Me.SendPropertyChanged("fldDefaultBudgetFee")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldDefaultWorkCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldDefaultWorkCodeID
		End Get
		Set
			If (Me._fldDefaultWorkCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDefaultWorkCodeID = value
				Me.SendPropertyChanged("fldDefaultWorkCodeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAutoFillStatusBegin", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldAutoFillStatusBegin() As System.Nullable(Of Boolean)
		Get
			Return Me._fldAutoFillStatusBegin
		End Get
		Set
			If (Me._fldAutoFillStatusBegin.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldAutoFillStatusBegin = value
				Me.SendPropertyChanged("fldAutoFillStatusBegin")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingDesc", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldBillingDesc() As String
		Get
			Return Me._fldBillingDesc
		End Get
		Set
			If (String.Equals(Me._fldBillingDesc, value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingDesc = value
				Me.SendPropertyChanged("fldBillingDesc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUseProjectBilling", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldUseProjectBilling() As System.Nullable(Of Boolean)
		Get
			Return Me._fldUseProjectBilling
		End Get
		Set
			If (Me._fldUseProjectBilling.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldUseProjectBilling = value
				Me.SendPropertyChanged("fldUseProjectBilling")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBListID", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBListID() As String
		Get
			Return Me._fldQBListID
		End Get
		Set
			If (String.Equals(Me._fldQBListID, value) = false) Then
				Me.SendPropertyChanging
				Me._fldQBListID = value
				Me.SendPropertyChanged("fldQBListID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBErrorDescription() As String
		Get
			Return Me._fldQBErrorDescription
		End Get
		Set
			If (String.Equals(Me._fldQBErrorDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldQBErrorDescription = value
				Me.SendPropertyChanged("fldQBErrorDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldQBDirty() As System.Nullable(Of Boolean)
		Get
			Return Me._fldQBDirty
		End Get
		Set
			If (Me._fldQBDirty.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldQBDirty = value
				Me.SendPropertyChanged("fldQBDirty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblProjectDescription_tblProject", Storage:="_tblProjects", ThisKey:="fldProjectDescID", OtherKey:="fldProjectDescriptionID")>  _
	Public Property tblProjects() As EntitySet(Of tblProject)
		Get
			Return Me._tblProjects
		End Get
		Set
			Me._tblProjects.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_tblProjects(ByVal entity As tblProject)
		Me.SendPropertyChanging
		entity.valTblProjectDescription = Me
	End Sub
	
	Private Sub detach_tblProjects(ByVal entity As tblProject)
		Me.SendPropertyChanging
		entity.valTblProjectDescription = Nothing
	End Sub
End Class
