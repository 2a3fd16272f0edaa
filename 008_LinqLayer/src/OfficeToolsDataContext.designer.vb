<System.Data.Linq.Mapping.DatabaseAttribute(Name:="OfficeToolsPro")>  _
Public Class OfficeToolsDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.OfficeToolsProConnectionString1, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property DropFolders() As System.Data.Linq.Table(Of DropFolder)
		Get
			Return Me.GetTable(Of DropFolder)
		End Get
	End Property
	
	Public ReadOnly Property NetworkConfigs() As System.Data.Linq.Table(Of NetworkConfig)
		Get
			Return Me.GetTable(Of NetworkConfig)
		End Get
	End Property
	
	Public ReadOnly Property ProjectFormLetters() As System.Data.Linq.Table(Of ProjectFormLetter)
		Get
			Return Me.GetTable(Of ProjectFormLetter)
		End Get
	End Property
	
	Public ReadOnly Property tblAltContacts() As System.Data.Linq.Table(Of tblAltContact)
		Get
			Return Me.GetTable(Of tblAltContact)
		End Get
	End Property
	
	Public ReadOnly Property tblCalls() As System.Data.Linq.Table(Of tblCall)
		Get
			Return Me.GetTable(Of tblCall)
		End Get
	End Property
	
	Public ReadOnly Property tblClientParagraphs() As System.Data.Linq.Table(Of tblClientParagraph)
		Get
			Return Me.GetTable(Of tblClientParagraph)
		End Get
	End Property
	
	Public ReadOnly Property tblCompaniesToInvoices() As System.Data.Linq.Table(Of tblCompaniesToInvoice)
		Get
			Return Me.GetTable(Of tblCompaniesToInvoice)
		End Get
	End Property
	
	Public ReadOnly Property tblCurrentEvents() As System.Data.Linq.Table(Of tblCurrentEvent)
		Get
			Return Me.GetTable(Of tblCurrentEvent)
		End Get
	End Property
	
	Public ReadOnly Property tblDBVersions() As System.Data.Linq.Table(Of tblDBVersion)
		Get
			Return Me.GetTable(Of tblDBVersion)
		End Get
	End Property
	
	Public ReadOnly Property tblDocumentHistories() As System.Data.Linq.Table(Of tblDocumentHistory)
		Get
			Return Me.GetTable(Of tblDocumentHistory)
		End Get
	End Property
	
	Public ReadOnly Property tblDocumentImages() As System.Data.Linq.Table(Of tblDocumentImage)
		Get
			Return Me.GetTable(Of tblDocumentImage)
		End Get
	End Property
	
	Public ReadOnly Property tblDocumentReviews() As System.Data.Linq.Table(Of tblDocumentReview)
		Get
			Return Me.GetTable(Of tblDocumentReview)
		End Get
	End Property
	
	Public ReadOnly Property tblDocuments() As System.Data.Linq.Table(Of tblDocument)
		Get
			Return Me.GetTable(Of tblDocument)
		End Get
	End Property
	
	Public ReadOnly Property tblEmployeeBillingRates() As System.Data.Linq.Table(Of tblEmployeeBillingRate)
		Get
			Return Me.GetTable(Of tblEmployeeBillingRate)
		End Get
	End Property
	
	Public ReadOnly Property tblEmployeeReviews() As System.Data.Linq.Table(Of tblEmployeeReview)
		Get
			Return Me.GetTable(Of tblEmployeeReview)
		End Get
	End Property
	
	Public ReadOnly Property tblFamilyInfos() As System.Data.Linq.Table(Of tblFamilyInfo)
		Get
			Return Me.GetTable(Of tblFamilyInfo)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoices() As System.Data.Linq.Table(Of tblInvoice)
		Get
			Return Me.GetTable(Of tblInvoice)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceDepartmentDescriptions() As System.Data.Linq.Table(Of tblInvoiceDepartmentDescription)
		Get
			Return Me.GetTable(Of tblInvoiceDepartmentDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceFlatRates() As System.Data.Linq.Table(Of tblInvoiceFlatRate)
		Get
			Return Me.GetTable(Of tblInvoiceFlatRate)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceGroupDescriptions() As System.Data.Linq.Table(Of tblInvoiceGroupDescription)
		Get
			Return Me.GetTable(Of tblInvoiceGroupDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceProjectDescriptions() As System.Data.Linq.Table(Of tblInvoiceProjectDescription)
		Get
			Return Me.GetTable(Of tblInvoiceProjectDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceStaffDescriptions() As System.Data.Linq.Table(Of tblInvoiceStaffDescription)
		Get
			Return Me.GetTable(Of tblInvoiceStaffDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceWorkCodeDescriptions() As System.Data.Linq.Table(Of tblInvoiceWorkCodeDescription)
		Get
			Return Me.GetTable(Of tblInvoiceWorkCodeDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblMessengerLogs() As System.Data.Linq.Table(Of tblMessengerLog)
		Get
			Return Me.GetTable(Of tblMessengerLog)
		End Get
	End Property
	
	Public ReadOnly Property tblMyCompanyInfos() As System.Data.Linq.Table(Of tblMyCompanyInfo)
		Get
			Return Me.GetTable(Of tblMyCompanyInfo)
		End Get
	End Property
	
	Public ReadOnly Property tblMyCompanyInfo2s() As System.Data.Linq.Table(Of tblMyCompanyInfo2)
		Get
			Return Me.GetTable(Of tblMyCompanyInfo2)
		End Get
	End Property
	
	Public ReadOnly Property tblNotes() As System.Data.Linq.Table(Of tblNote)
		Get
			Return Me.GetTable(Of tblNote)
		End Get
	End Property
	
	Public ReadOnly Property tblPayments() As System.Data.Linq.Table(Of tblPayment)
		Get
			Return Me.GetTable(Of tblPayment)
		End Get
	End Property
	
	Public ReadOnly Property tblPaymentInvoices() As System.Data.Linq.Table(Of tblPaymentInvoice)
		Get
			Return Me.GetTable(Of tblPaymentInvoice)
		End Get
	End Property
	
	Public ReadOnly Property tblProjects() As System.Data.Linq.Table(Of tblProject)
		Get
			Return Me.GetTable(Of tblProject)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectDescriptions() As System.Data.Linq.Table(Of tblProjectDescription)
		Get
			Return Me.GetTable(Of tblProjectDescription)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectNotes() As System.Data.Linq.Table(Of tblProjectNote)
		Get
			Return Me.GetTable(Of tblProjectNote)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectRates() As System.Data.Linq.Table(Of tblProjectRate)
		Get
			Return Me.GetTable(Of tblProjectRate)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectSessions() As System.Data.Linq.Table(Of tblProjectSession)
		Get
			Return Me.GetTable(Of tblProjectSession)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectStatus() As System.Data.Linq.Table(Of tblProjectStatus)
		Get
			Return Me.GetTable(Of tblProjectStatus)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectStatusRelations() As System.Data.Linq.Table(Of tblProjectStatusRelation)
		Get
			Return Me.GetTable(Of tblProjectStatusRelation)
		End Get
	End Property
	
	Public ReadOnly Property tblSchedules() As System.Data.Linq.Table(Of tblSchedule)
		Get
			Return Me.GetTable(Of tblSchedule)
		End Get
	End Property
	
	Public ReadOnly Property tblTimeCards() As System.Data.Linq.Table(Of tblTimeCard)
		Get
			Return Me.GetTable(Of tblTimeCard)
		End Get
	End Property
	
	Public ReadOnly Property tblTimeCardExpenses() As System.Data.Linq.Table(Of tblTimeCardExpense)
		Get
			Return Me.GetTable(Of tblTimeCardExpense)
		End Get
	End Property
	
	Public ReadOnly Property tblTimeCardMileages() As System.Data.Linq.Table(Of tblTimeCardMileage)
		Get
			Return Me.GetTable(Of tblTimeCardMileage)
		End Get
	End Property
	
	Public ReadOnly Property tblToDos() As System.Data.Linq.Table(Of tblToDo)
		Get
			Return Me.GetTable(Of tblToDo)
		End Get
	End Property
	
	Public ReadOnly Property valTblEntityTypes() As System.Data.Linq.Table(Of valTblEntityType)
		Get
			Return Me.GetTable(Of valTblEntityType)
		End Get
	End Property
	
	Public ReadOnly Property valTblProfessions() As System.Data.Linq.Table(Of valTblProfession)
		Get
			Return Me.GetTable(Of valTblProfession)
		End Get
	End Property
	
	Public ReadOnly Property valTblProjectDescriptions() As System.Data.Linq.Table(Of valTblProjectDescription)
		Get
			Return Me.GetTable(Of valTblProjectDescription)
		End Get
	End Property
	
	Public ReadOnly Property valTblScheduleColors() As System.Data.Linq.Table(Of valTblScheduleColor)
		Get
			Return Me.GetTable(Of valTblScheduleColor)
		End Get
	End Property
	
	Public ReadOnly Property valTblStates() As System.Data.Linq.Table(Of valTblState)
		Get
			Return Me.GetTable(Of valTblState)
		End Get
	End Property
	
	Public ReadOnly Property valTblWorkCodes() As System.Data.Linq.Table(Of valTblWorkCode)
		Get
			Return Me.GetTable(Of valTblWorkCode)
		End Get
	End Property
	
	Public ReadOnly Property valTblContactCustom1s() As System.Data.Linq.Table(Of valTblContactCustom1)
		Get
			Return Me.GetTable(Of valTblContactCustom1)
		End Get
	End Property
	
	Public ReadOnly Property valTblContactCustom2s() As System.Data.Linq.Table(Of valTblContactCustom2)
		Get
			Return Me.GetTable(Of valTblContactCustom2)
		End Get
	End Property
	
	Public ReadOnly Property valtblContactCustom5s() As System.Data.Linq.Table(Of valtblContactCustom5)
		Get
			Return Me.GetTable(Of valtblContactCustom5)
		End Get
	End Property
	
	Public ReadOnly Property valTblContactTypes() As System.Data.Linq.Table(Of valTblContactType)
		Get
			Return Me.GetTable(Of valTblContactType)
		End Get
	End Property
	
	Public ReadOnly Property valTblCountries() As System.Data.Linq.Table(Of valTblCountry)
		Get
			Return Me.GetTable(Of valTblCountry)
		End Get
	End Property
	
	Public ReadOnly Property tblEmployees() As System.Data.Linq.Table(Of tblEmployee)
		Get
			Return Me.GetTable(Of tblEmployee)
		End Get
	End Property
	
	Public ReadOnly Property tblProjectAssignStaffs() As System.Data.Linq.Table(Of tblProjectAssignStaff)
		Get
			Return Me.GetTable(Of tblProjectAssignStaff)
		End Get
	End Property
	
	Public ReadOnly Property valTblProjectStatuses() As System.Data.Linq.Table(Of valTblProjectStatuse)
		Get
			Return Me.GetTable(Of valTblProjectStatuse)
		End Get
	End Property
	
	Public ReadOnly Property valTblHolidays() As System.Data.Linq.Table(Of valTblHoliday)
		Get
			Return Me.GetTable(Of valTblHoliday)
		End Get
	End Property
	
	Public ReadOnly Property tblContacts() As System.Data.Linq.Table(Of tblContact)
		Get
			Return Me.GetTable(Of tblContact)
		End Get
	End Property
	
	Public ReadOnly Property tblRelationships() As System.Data.Linq.Table(Of tblRelationship)
		Get
			Return Me.GetTable(Of tblRelationship)
		End Get
	End Property
	
	Public ReadOnly Property valTblBusinessRelationships() As System.Data.Linq.Table(Of valTblBusinessRelationship)
		Get
			Return Me.GetTable(Of valTblBusinessRelationship)
		End Get
	End Property
	
	Public ReadOnly Property PortConfigs() As System.Data.Linq.Table(Of PortConfig)
		Get
			Return Me.GetTable(Of PortConfig)
		End Get
	End Property
	
	Public ReadOnly Property valTblFileTypes() As System.Data.Linq.Table(Of valTblFileType)
		Get
			Return Me.GetTable(Of valTblFileType)
		End Get
	End Property
	
	Public ReadOnly Property valTblTimeCardExpenseCodes() As System.Data.Linq.Table(Of valTblTimeCardExpenseCode)
		Get
			Return Me.GetTable(Of valTblTimeCardExpenseCode)
		End Get
	End Property
End Class
