Option Strict On
Option Explicit On



<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblMyCompanyInfo")>  _
Public Class tblMyCompanyInfo
       Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

       Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

       Private _fldCompanyID As System.Int32

       Private _fldCompanyName As String

       Private _fldAddressLine1 As String

       Private _fldAddressLine2 As String

       Private _fldCity As String

       Private _fldState As String

       Private _fldZip As String

       Private _fldVoicePhone1 As String

       Private _fldVoicePhone2 As String

       Private _fldFaxPhone As String

       Private _fldPeriodEndingWeekDay As System.Nullable(Of Short)

       Private _fldPayPeriodID As System.Nullable(Of Integer)

       Private _fldPayRollEndDate As System.Nullable(Of Date)

       Private _fldMileageRate As System.Nullable(Of Decimal)

       Private _fldPrintInvoiceNumber As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultType As System.Nullable(Of Short)

       Private _fldInvoiceDefaultHeaderParagraph As String

       Private _fldInvoiceDefaultDescParagraph As String

       Private _fldInvoiceDefaultClosingParagraph As String

       Private _fldInvoiceDefaultUseHeader As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultUseClosing As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultUseLetterHead As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultTotalLineDesc As String

       Private _fldInvoiceDefaultToBePrinted As System.Nullable(Of Boolean)

       Private _fldInvoiceStartNumber As System.Nullable(Of Integer)

       Private _fldInvoiceDefaultShowSubtotal As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultPrintAging As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultPrintPrevBalancePayment As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultIncludeExpense As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultDiscountDesc As String

       Private _fldInvoiceDefaultPrevBalanceDesc As String

       Private _fldInvoiceDefaultPaymentDesc As String

       Private _fldinvoiceDefaultBalanceDueDesc As String

       Private _fldInstallDate As System.Nullable(Of Date)

       Private _fldPassword As String

       Private _fldPeriod1stBegin As System.Nullable(Of Integer)

       Private _fldPeriod2ndBegin As System.Nullable(Of Integer)

       Private _fldInvoiceDblUnderline As System.Nullable(Of Boolean)

       Private _fldInvoiceFontType As String

       Private _fldInvoiceFontSize As System.Nullable(Of Integer)

       Private _fldInvoiceIncludeLine As System.Nullable(Of Boolean)

       Private _fldUD1Caption As String

       Private _fldUD2Caption As String

       Private _fldUD3Caption As String

       Private _fldUD4Caption As String

       Private _fldIncludeCredits As System.Nullable(Of Boolean)

       Private _fldMailingLabelFormat As System.Nullable(Of Integer)

       Private _fldMailingLabelFont As System.Nullable(Of Integer)

       Private _fldBillingOptions As System.Nullable(Of Integer)

       Private _fldSupressPennies As System.Nullable(Of Boolean)

       Private _fldLetterHeadGraphic As System.Data.Linq.Binary

       Private _fldInvoiceDefaultUseLetterheadGraphic As System.Nullable(Of Integer)

       Private _fldDefaultProjectDueDateTaskListOn As System.Nullable(Of Boolean)

       Private _fldDefaultProjectDueDateTaskListValue As System.Nullable(Of Short)

       Private _fldDefaultProjectDueDateTaskListUnit As System.Nullable(Of Integer)

       Private _fldDefaultProjecStatustNotUnprocessedTaskListOn As System.Nullable(Of Boolean)

       Private _fldDefaultProjecStatustUnprocessedTaskListOn As System.Nullable(Of Boolean)

       Private _fldDefaultProjecStatustUnprocessedTaskListValue As System.Nullable(Of Short)

       Private _fldDefaultProjecStatustUnprocessedTaskListUnit As System.Nullable(Of Integer)

       Private _fldDefaultProjectEstimateTaskListOn As System.Nullable(Of Boolean)

       Private _fldDefaultProjectEstimateTaskListUnit As System.Nullable(Of Integer)

       Private _fldDefaultProjectEstimateTaskListValue As System.Nullable(Of Short)

       Private _fldStorageCaption1 As String

       Private _fldStorageCaption2 As String

       Private _fldStorageCaption3 As String

       Private _fldStorageCaption4 As String

       Private _fldStorageCaption5 As String

       Private _fldCompanyTypeID As System.Nullable(Of Single)

       Private _fldStartingCaseNumber As System.Nullable(Of Integer)

       Private _fldInvoiceUseLetterheadGraphic As System.Nullable(Of Boolean)

       Private _fldSubtitle As String

       Private _fldPurchasePassword As String

       Private _fldYearly As String

       Private _fldinvoiceDefaultZeroAmountDesc As String

       Private _fldInvoiceFirstPageFooter As String

       Private _fldInvoiceBodyPageHeader As String

       Private _fldInvoiceBodyPageFooter As String

       Private _fldPurchasePackage As String

       Private _fldCheckSum As System.Nullable(Of Integer)

       Private _fldTimeCardNote As String

       Private _fldInvoiceTotal As System.Nullable(Of Boolean)

       Private _fldScheduleRecur As System.Nullable(Of Boolean)

       Private _fldScheduleRecurValue As System.Nullable(Of Integer)

       Private _fldReoccurConfirmationLetter As System.Nullable(Of Boolean)

       Private _fldScheduleReminderOn As System.Nullable(Of Boolean)

       Private _fldSchedulePopup As System.Nullable(Of Boolean)

       Private _fldScheduleReminderValue As System.Nullable(Of Integer)

       Private _fldScheduleReminderUnit As System.Nullable(Of Integer)

       Private _fldSchedulePersonal As System.Nullable(Of Boolean)

       Private _fldSchedulePersonalContactID As System.Nullable(Of Integer)

       Private _fldProjectDefaultStatusID As System.Nullable(Of Integer)

       Private _fldInvoiceSplitProjects As System.Nullable(Of Boolean)

       Private _fldTimeCardDecimals As System.Nullable(Of Integer)

       Private _fldProjectRequire As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultTotalLineDescExp As String

       Private _fldInvoiceUnderlineTotal As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultLongWorkCodes As System.Nullable(Of Boolean)

       Private _fldAllowToDoToTC As System.Nullable(Of Boolean)

       Private _fldAllowCallToTC As System.Nullable(Of Boolean)

       Private _fldAllowScheduleToTC As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultTypeNew As System.Nullable(Of Integer)

       Private _fldInvoiceDefaultLevelofDetail As System.Nullable(Of Integer)

       Private _fldInvoiceDefaultPrintHours As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultPrintRates As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultPrintColumns As System.Nullable(Of Boolean)

       Private _fldMileageDescription As String

       Private _fldInvoicePreviousBalanceInterval As System.Nullable(Of Integer)

       Private _fldInvoiceBalanceIntervalSwitch As System.Nullable(Of Integer)

       Private _fldTimeCardUseProjectRate As System.Nullable(Of Decimal)

       Private _fldTimersIndividual As System.Nullable(Of Boolean)

       Private _fldRestrictTimeEntry As System.Nullable(Of Boolean)

       Private _fldRestrictTimeEntryDays As System.Nullable(Of Integer)

       Private _fldCustom1Label As String

       Private _fldCustom2Label As String

       Private _fldCustom3Label As String

       Private _fldCustom4Label As String

       Private _fldLateChargeType As System.Nullable(Of Integer)

       Private _fldLateChargeInterestRate As System.Nullable(Of Double)

       Private _fldLateChargeFlatFee As System.Nullable(Of Decimal)

       Private _fldLateChargeEnable As System.Nullable(Of Boolean)

       Private _fldLateChargeInterestOnInterest As System.Nullable(Of Boolean)

       Private _fldLateChargeDescription As String

       Private _fldLateChargeSummaryParagraph As String

       Private _fldProjectRequireReceiveDate As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultToBeEmailed As System.Nullable(Of Boolean)

       Private _fldInvoiceDefaultEmailFormat As System.Nullable(Of Integer)

       Private _fldRanExistingUserRights As System.Nullable(Of Boolean)

       Private _fldInvoiceEmailSubject As String

       Private _fldInvoiceEmailMessage As String

       Private _fldDocumentManageFolders As System.Nullable(Of Boolean)

       Private _fldDocumentManageFoldersSelection As System.Nullable(Of Short)

       Private _fldDocumentManageFoldersPath As String

       Private _fldInvoicePrintTimeCardNotes As System.Nullable(Of Boolean)

       Private _fldInvoiceInlineExpenses As System.Nullable(Of Boolean)

       Private _fldInvoicePrintWorkCodes As System.Nullable(Of Boolean)

       Private _fldOffice As String

       Private _fldDocManageInv As System.Nullable(Of Boolean)

       Private _fldUD5Caption As String

       Private _fldUD6Caption As String

       Private _fldUD7Caption As String

       Private _fldUD8Caption As String

       Private _fldDocManageWordInv As System.Nullable(Of Boolean)

       Private _fldDocManageEmailInv As System.Nullable(Of Boolean)

       Private _fldDocManageInvReprint As System.Nullable(Of Short)

       Private _fldUDOrganizerCaption As String

       Private _fldUDPayrollCaption As String

       Private _fldUDSalesCaption As String

       Private _fldUDEstimateCaption As String

       Private _fldUDAccountingCaption As String

       Private _fldUDTaxCaption As String

       Private _fldUDPersonalCaption As String

       Private _fldUDMarketingCaption As String

       Private _fldDocumentMoveFile As System.Nullable(Of Boolean)

       Private _fldDocManageFileType As System.Nullable(Of Boolean)

       Private _fldProjectUseStatusGroups As System.Nullable(Of Boolean)

       Private _fldProjectRequireLocations As System.Nullable(Of Boolean)

       Private _fldAgingToday As System.Nullable(Of Boolean)

       Private _fldInvoicePrintAccountNumber As System.Nullable(Of Boolean)

       Private _fldInvoiceAutoApportionFlatRate As System.Nullable(Of Boolean)

       Private _fldInvoiceSupressReviewWatermark As System.Nullable(Of Boolean)

       Private _fldInvoiceProtectFinal As System.Nullable(Of Boolean)

       Private _fldProjectAllowMultipleStatuses As System.Nullable(Of Boolean)

       Private _fldProjectEnforceStatusOrder As System.Nullable(Of Boolean)

       Private _fldProjectCreateStatusGroups As System.Nullable(Of Boolean)

       Private _fldLateChargeInterval As System.Nullable(Of Integer)

       Private _fldLateChargeIntervalUnits As System.Nullable(Of Integer)

       Private _fldConflictCheckText As String

       Private _fldTimeCardShowCompletedProjects As System.Nullable(Of Boolean)

       Private _fldQBMileageDescription As String

       Private _fldQBDiscountDescription As String

       Private _fldQBLateFeeDescription As String

       Private _fldQBExportInvoices As System.Nullable(Of Boolean)

       Private _fldQBSummaryInvDescription As String

       Private _fldQBExpenseDescription As String

       Private _fldProjectRequireDurations As System.Nullable(Of Boolean)

       Private _fldDocumentRequireProject As System.Nullable(Of Boolean)

       Private _fldDocumentRequireFileType As System.Nullable(Of Boolean)

       Private _fldScheduleConfirmationCall As System.Nullable(Of Boolean)

       Private _fldScheduleConfirmationValue As System.Nullable(Of Integer)

       Private _fldScheduleConfirmationUnit As System.Nullable(Of Integer)

       Private _fldScheduleConfirmationStaffID As System.Nullable(Of Integer)

       Private _fldScheduleDurationHr As System.Nullable(Of Integer)

       Private _fldScheduleDurationMin As System.Nullable(Of Integer)

       Private _fldScheduleTypeID As String

       Private _fldProjectPopupValue As System.Nullable(Of Integer)

       Private _fldProjectPopupUnit As System.Nullable(Of Integer)

       Private _fldProjectStatusUnprocessedPopupOn As System.Nullable(Of Boolean)

       Private _fldProjectStatusUnprocessedPopupUnit As System.Nullable(Of Integer)

       Private _fldProjectStatusUnprocessedPopupValue As System.Nullable(Of Integer)

       Private _fldProjectPopup As System.Nullable(Of Boolean)

       Private _fldProjectEstimatePopupOn As System.Nullable(Of Boolean)

       Private _fldProjectEstimatePopupUnit As System.Nullable(Of Integer)

       Private _fldProjectEstimatePopupValue As System.Nullable(Of Integer)

       Private _fldProjectStatusNotUnprocessedPopupOn As System.Nullable(Of Boolean)

       Private _fldInvoicePrintAmounts As System.Nullable(Of Boolean)

       Private _fldAddressLine3 As String

       Private _fldCopyProjectNotes As System.Nullable(Of Boolean)

       Private _fldDefaultAreaCode As String

       Private _fldUseMyCompanyCityStateZipAsDefault As System.Nullable(Of Boolean)

       Private _fldTimeCardClientsOnly As System.Nullable(Of Boolean)

       Private _fldListManage21AllowQuickAdd As System.Nullable(Of Boolean)

       Private _fldListManage22AllowQuickAdd As System.Nullable(Of Boolean)

       Private _fldProjectEnableEstimates As System.Nullable(Of Boolean)

       Private _fldBudgetUsesTimeCards As System.Nullable(Of Boolean)

       Private _fldProjectActivityListYellow As System.Nullable(Of Boolean)

       Private _fldProjectPopupReminderYellow As System.Nullable(Of Boolean)

       Private _fldProjectActivityListRed As System.Nullable(Of Boolean)

       Private _fldProjectPopupReminderRed As System.Nullable(Of Boolean)

       Private _fldProjectActivityListYellowHour As System.Nullable(Of Double)

       Private _fldProjectActivityListYellowCost As System.Nullable(Of Double)

       Private _fldProjectActivityListYellowPrice As System.Nullable(Of Double)

       Private _fldProjectPopupReminderYellowHour As System.Nullable(Of Double)

       Private _fldProjectPopupReminderYellowCost As System.Nullable(Of Double)

       Private _fldProjectPopupReminderYellowPrice As System.Nullable(Of Double)

       Private _fldProjectActivityListRedHour As System.Nullable(Of Double)

       Private _fldProjectActivityListRedCost As System.Nullable(Of Double)

       Private _fldProjectActivityListRedPrice As System.Nullable(Of Double)

       Private _fldProjectPopUpReminderRedHour As System.Nullable(Of Double)

       Private _fldProjectPopUpReminderRedCost As System.Nullable(Of Double)

       Private _fldProjectPopUpReminderRedPrice As System.Nullable(Of Double)

       Private _fldAPAccountRefListID As String

       Private _fldScheduleFilterSubjects As System.Nullable(Of Boolean)

       Private _fldScheduleFilterWorkCodes As System.Nullable(Of Boolean)

       Private _fldDocumentAutoCreateFolders As System.Nullable(Of Boolean)

       Private _fldDocumentArchiveMonthInterval As System.Nullable(Of Integer)

       Private _fldDocumentArchiveYearInterval As System.Nullable(Of Integer)

       Private _fldSalesTaxPercentage As System.Nullable(Of Single)

       Private _fldSalesTaxExpenseCode As System.Nullable(Of Integer)

       Private _fldBeginningDate As System.Nullable(Of Date)

       Private _fldDepositToAccountListID As String

       Private _fldAllowProjectToTC As System.Nullable(Of Boolean)

       Private _fldAllowStatusToTC As System.Nullable(Of Boolean)

       Private _fldAudit As String

       Private _fldApportionBehavior As System.Nullable(Of Integer)

       Private _fldCustom5Label As String

       Private _fldEmailSendType As System.Nullable(Of Integer)

       Private _fldEmailSMTPServer As String

       Private _fldEmailSMTPAccount As String

       Private _fldEmailSMTPPassword As String

       Private _fldEmailSMTPMailFrom As String

       Private _fldEmailSMTPAuthenticationType As System.Nullable(Of Integer)

       Private _fldEmailCorrectSetup As System.Nullable(Of Boolean)

       Private _fldAGANEnable As System.Nullable(Of Boolean)

       Private _fldAGANLetters As System.Nullable(Of Integer)

       Private _fldAGANNumbers As System.Nullable(Of Integer)

       Private _tblMyCompanyInfo2s As System.Data.Linq.EntitySet(Of tblMyCompanyInfo2)

       Private _tblEmployees As System.Data.Linq.EntitySet(Of tblEmployee)

       Public Sub New()
           MyBase.New
           _tblMyCompanyInfo2s = New System.Data.Linq.EntitySet(Of tblMyCompanyInfo2)(AddressOf Me.attach_tblMyCompanyInfo2s, AddressOf Me.detach_tblMyCompanyInfo2s)
           _tblEmployees = New System.Data.Linq.EntitySet(Of tblEmployee)(AddressOf Me.attach_tblEmployees, AddressOf Me.detach_tblEmployees)
       End Sub

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyID", DbType:="Int NOT NULL",  IsPrimaryKey:=true)>  _
       Public Property fldCompanyID() As System.Int32
           Get
               Return Me._fldCompanyID
           End Get
           Set
               If ((Me._fldCompanyID = value)  _
                           = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCompanyID = value
                   Me.SendPropertyChanged("fldCompanyID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyName", DbType:="NVarChar(70)")>  _
       Public Property fldCompanyName() As String
           Get
               Return Me._fldCompanyName
           End Get
           Set
               If (String.Equals(Me._fldCompanyName, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCompanyName = value
                   Me.SendPropertyChanged("fldCompanyName")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine1", DbType:="NVarChar(50)")>  _
       Public Property fldAddressLine1() As String
           Get
               Return Me._fldAddressLine1
           End Get
           Set
               If (String.Equals(Me._fldAddressLine1, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine1 = value
                   Me.SendPropertyChanged("fldAddressLine1")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine2", DbType:="NVarChar(50)")>  _
       Public Property fldAddressLine2() As String
           Get
               Return Me._fldAddressLine2
           End Get
           Set
               If (String.Equals(Me._fldAddressLine2, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine2 = value
                   Me.SendPropertyChanged("fldAddressLine2")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCity", DbType:="NVarChar(50)")>  _
       Public Property fldCity() As String
           Get
               Return Me._fldCity
           End Get
           Set
               If (String.Equals(Me._fldCity, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCity = value
                   Me.SendPropertyChanged("fldCity")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldState", DbType:="NVarChar(50)")>  _
       Public Property fldState() As String
           Get
               Return Me._fldState
           End Get
           Set
               If (String.Equals(Me._fldState, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldState = value
                   Me.SendPropertyChanged("fldState")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldZip", DbType:="NVarChar(30)")>  _
       Public Property fldZip() As String
           Get
               Return Me._fldZip
           End Get
           Set
               If (String.Equals(Me._fldZip, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldZip = value
                   Me.SendPropertyChanged("fldZip")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldVoicePhone1", DbType:="NVarChar(30)")>  _
       Public Property fldVoicePhone1() As String
           Get
               Return Me._fldVoicePhone1
           End Get
           Set
               If (String.Equals(Me._fldVoicePhone1, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldVoicePhone1 = value
                   Me.SendPropertyChanged("fldVoicePhone1")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldVoicePhone2", DbType:="NVarChar(50)")>  _
       Public Property fldVoicePhone2() As String
           Get
               Return Me._fldVoicePhone2
           End Get
           Set
               If (String.Equals(Me._fldVoicePhone2, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldVoicePhone2 = value
                   Me.SendPropertyChanged("fldVoicePhone2")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFaxPhone", DbType:="NVarChar(30)")>  _
       Public Property fldFaxPhone() As String
           Get
               Return Me._fldFaxPhone
           End Get
           Set
               If (String.Equals(Me._fldFaxPhone, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldFaxPhone = value
                   Me.SendPropertyChanged("fldFaxPhone")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPeriodEndingWeekDay", DbType:="SmallInt")>  _
       Public Property fldPeriodEndingWeekDay() As System.Nullable(Of Short)
           Get
               Return Me._fldPeriodEndingWeekDay
           End Get
           Set
               If (Me._fldPeriodEndingWeekDay.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPeriodEndingWeekDay = value
                   Me.SendPropertyChanged("fldPeriodEndingWeekDay")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPayPeriodID", DbType:="Int")>  _
       Public Property fldPayPeriodID() As System.Nullable(Of Integer)
           Get
               Return Me._fldPayPeriodID
           End Get
           Set
               If (Me._fldPayPeriodID.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPayPeriodID = value
                   Me.SendPropertyChanged("fldPayPeriodID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPayRollEndDate", DbType:="DateTime")>  _
       Public Property fldPayRollEndDate() As System.Nullable(Of Date)
           Get
               Return Me._fldPayRollEndDate
           End Get
           Set
               If (Me._fldPayRollEndDate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPayRollEndDate = value
                   Me.SendPropertyChanged("fldPayRollEndDate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMileageRate", DbType:="Money")>  _
       Public Property fldMileageRate() As System.Nullable(Of Decimal)
           Get
               Return Me._fldMileageRate
           End Get
           Set
               If (Me._fldMileageRate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldMileageRate = value
                   Me.SendPropertyChanged("fldMileageRate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrintInvoiceNumber", DbType:="Bit")>  _
       Public Property fldPrintInvoiceNumber() As System.Nullable(Of Boolean)
           Get
               Return Me._fldPrintInvoiceNumber
           End Get
           Set
               If (Me._fldPrintInvoiceNumber.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPrintInvoiceNumber = value
                   Me.SendPropertyChanged("fldPrintInvoiceNumber")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultType", DbType:="SmallInt")>  _
       Public Property fldInvoiceDefaultType() As System.Nullable(Of Short)
           Get
               Return Me._fldInvoiceDefaultType
           End Get
           Set
               If (Me._fldInvoiceDefaultType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultType = value
                   Me.SendPropertyChanged("fldInvoiceDefaultType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultHeaderParagraph", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceDefaultHeaderParagraph() As String
           Get
               Return Me._fldInvoiceDefaultHeaderParagraph
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultHeaderParagraph, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultHeaderParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultHeaderParagraph")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultDescParagraph", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceDefaultDescParagraph() As String
           Get
               Return Me._fldInvoiceDefaultDescParagraph
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultDescParagraph, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultDescParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultDescParagraph")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultClosingParagraph", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceDefaultClosingParagraph() As String
           Get
               Return Me._fldInvoiceDefaultClosingParagraph
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultClosingParagraph, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultClosingParagraph = value
                   Me.SendPropertyChanged("fldInvoiceDefaultClosingParagraph")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseHeader", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultUseHeader() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseHeader
           End Get
           Set
               If (Me._fldInvoiceDefaultUseHeader.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseHeader = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseHeader")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseClosing", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultUseClosing() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseClosing
           End Get
           Set
               If (Me._fldInvoiceDefaultUseClosing.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseClosing = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseClosing")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseLetterHead", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultUseLetterHead() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultUseLetterHead
           End Get
           Set
               If (Me._fldInvoiceDefaultUseLetterHead.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseLetterHead = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseLetterHead")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTotalLineDesc", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceDefaultTotalLineDesc() As String
           Get
               Return Me._fldInvoiceDefaultTotalLineDesc
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultTotalLineDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTotalLineDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTotalLineDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultToBePrinted", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultToBePrinted() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultToBePrinted
           End Get
           Set
               If (Me._fldInvoiceDefaultToBePrinted.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultToBePrinted = value
                   Me.SendPropertyChanged("fldInvoiceDefaultToBePrinted")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceStartNumber", DbType:="Int")>  _
       Public Property fldInvoiceStartNumber() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceStartNumber
           End Get
           Set
               If (Me._fldInvoiceStartNumber.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceStartNumber = value
                   Me.SendPropertyChanged("fldInvoiceStartNumber")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultShowSubtotal", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultShowSubtotal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultShowSubtotal
           End Get
           Set
               If (Me._fldInvoiceDefaultShowSubtotal.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultShowSubtotal = value
                   Me.SendPropertyChanged("fldInvoiceDefaultShowSubtotal")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintAging", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultPrintAging() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintAging
           End Get
           Set
               If (Me._fldInvoiceDefaultPrintAging.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintAging = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintAging")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintPrevBalancePayment", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultPrintPrevBalancePayment() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintPrevBalancePayment
           End Get
           Set
               If (Me._fldInvoiceDefaultPrintPrevBalancePayment.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintPrevBalancePayment = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintPrevBalancePayment")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultIncludeExpense", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultIncludeExpense() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultIncludeExpense
           End Get
           Set
               If (Me._fldInvoiceDefaultIncludeExpense.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultIncludeExpense = value
                   Me.SendPropertyChanged("fldInvoiceDefaultIncludeExpense")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultDiscountDesc", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceDefaultDiscountDesc() As String
           Get
               Return Me._fldInvoiceDefaultDiscountDesc
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultDiscountDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultDiscountDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultDiscountDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrevBalanceDesc", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceDefaultPrevBalanceDesc() As String
           Get
               Return Me._fldInvoiceDefaultPrevBalanceDesc
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultPrevBalanceDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrevBalanceDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrevBalanceDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPaymentDesc", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceDefaultPaymentDesc() As String
           Get
               Return Me._fldInvoiceDefaultPaymentDesc
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultPaymentDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPaymentDesc = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPaymentDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceDefaultBalanceDueDesc", DbType:="NVarChar(50)")>  _
       Public Property fldinvoiceDefaultBalanceDueDesc() As String
           Get
               Return Me._fldinvoiceDefaultBalanceDueDesc
           End Get
           Set
               If (String.Equals(Me._fldinvoiceDefaultBalanceDueDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldinvoiceDefaultBalanceDueDesc = value
                   Me.SendPropertyChanged("fldinvoiceDefaultBalanceDueDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInstallDate", DbType:="DateTime")>  _
       Public Property fldInstallDate() As System.Nullable(Of Date)
           Get
               Return Me._fldInstallDate
           End Get
           Set
               If (Me._fldInstallDate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInstallDate = value
                   Me.SendPropertyChanged("fldInstallDate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPassword", DbType:="NVarChar(8)")>  _
       Public Property fldPassword() As String
           Get
               Return Me._fldPassword
           End Get
           Set
               If (String.Equals(Me._fldPassword, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPassword = value
                   Me.SendPropertyChanged("fldPassword")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPeriod1stBegin", DbType:="Int")>  _
       Public Property fldPeriod1stBegin() As System.Nullable(Of Integer)
           Get
               Return Me._fldPeriod1stBegin
           End Get
           Set
               If (Me._fldPeriod1stBegin.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPeriod1stBegin = value
                   Me.SendPropertyChanged("fldPeriod1stBegin")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPeriod2ndBegin", DbType:="Int")>  _
       Public Property fldPeriod2ndBegin() As System.Nullable(Of Integer)
           Get
               Return Me._fldPeriod2ndBegin
           End Get
           Set
               If (Me._fldPeriod2ndBegin.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPeriod2ndBegin = value
                   Me.SendPropertyChanged("fldPeriod2ndBegin")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDblUnderline", DbType:="Bit")>  _
       Public Property fldInvoiceDblUnderline() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDblUnderline
           End Get
           Set
               If (Me._fldInvoiceDblUnderline.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDblUnderline = value
                   Me.SendPropertyChanged("fldInvoiceDblUnderline")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFontType", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceFontType() As String
           Get
               Return Me._fldInvoiceFontType
           End Get
           Set
               If (String.Equals(Me._fldInvoiceFontType, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceFontType = value
                   Me.SendPropertyChanged("fldInvoiceFontType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFontSize", DbType:="Int")>  _
       Public Property fldInvoiceFontSize() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceFontSize
           End Get
           Set
               If (Me._fldInvoiceFontSize.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceFontSize = value
                   Me.SendPropertyChanged("fldInvoiceFontSize")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceIncludeLine", DbType:="Bit")>  _
       Public Property fldInvoiceIncludeLine() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceIncludeLine
           End Get
           Set
               If (Me._fldInvoiceIncludeLine.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceIncludeLine = value
                   Me.SendPropertyChanged("fldInvoiceIncludeLine")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD1Caption", DbType:="NVarChar(50)")>  _
       Public Property fldUD1Caption() As String
           Get
               Return Me._fldUD1Caption
           End Get
           Set
               If (String.Equals(Me._fldUD1Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD1Caption = value
                   Me.SendPropertyChanged("fldUD1Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD2Caption", DbType:="NVarChar(50)")>  _
       Public Property fldUD2Caption() As String
           Get
               Return Me._fldUD2Caption
           End Get
           Set
               If (String.Equals(Me._fldUD2Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD2Caption = value
                   Me.SendPropertyChanged("fldUD2Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD3Caption", DbType:="NVarChar(50)")>  _
       Public Property fldUD3Caption() As String
           Get
               Return Me._fldUD3Caption
           End Get
           Set
               If (String.Equals(Me._fldUD3Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD3Caption = value
                   Me.SendPropertyChanged("fldUD3Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD4Caption", DbType:="NVarChar(50)")>  _
       Public Property fldUD4Caption() As String
           Get
               Return Me._fldUD4Caption
           End Get
           Set
               If (String.Equals(Me._fldUD4Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD4Caption = value
                   Me.SendPropertyChanged("fldUD4Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIncludeCredits", DbType:="Bit")>  _
       Public Property fldIncludeCredits() As System.Nullable(Of Boolean)
           Get
               Return Me._fldIncludeCredits
           End Get
           Set
               If (Me._fldIncludeCredits.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldIncludeCredits = value
                   Me.SendPropertyChanged("fldIncludeCredits")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMailingLabelFormat", DbType:="Int")>  _
       Public Property fldMailingLabelFormat() As System.Nullable(Of Integer)
           Get
               Return Me._fldMailingLabelFormat
           End Get
           Set
               If (Me._fldMailingLabelFormat.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldMailingLabelFormat = value
                   Me.SendPropertyChanged("fldMailingLabelFormat")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMailingLabelFont", DbType:="Int")>  _
       Public Property fldMailingLabelFont() As System.Nullable(Of Integer)
           Get
               Return Me._fldMailingLabelFont
           End Get
           Set
               If (Me._fldMailingLabelFont.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldMailingLabelFont = value
                   Me.SendPropertyChanged("fldMailingLabelFont")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingOptions", DbType:="Int")>  _
       Public Property fldBillingOptions() As System.Nullable(Of Integer)
           Get
               Return Me._fldBillingOptions
           End Get
           Set
               If (Me._fldBillingOptions.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldBillingOptions = value
                   Me.SendPropertyChanged("fldBillingOptions")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSupressPennies", DbType:="Bit")>  _
       Public Property fldSupressPennies() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSupressPennies
           End Get
           Set
               If (Me._fldSupressPennies.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSupressPennies = value
                   Me.SendPropertyChanged("fldSupressPennies")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLetterHeadGraphic", DbType:="Image", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldLetterHeadGraphic() As System.Data.Linq.Binary
           Get
               Return Me._fldLetterHeadGraphic
           End Get
           Set
               If (Object.Equals(Me._fldLetterHeadGraphic, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLetterHeadGraphic = value
                   Me.SendPropertyChanged("fldLetterHeadGraphic")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultUseLetterheadGraphic", DbType:="Int")>  _
       Public Property fldInvoiceDefaultUseLetterheadGraphic() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultUseLetterheadGraphic
           End Get
           Set
               If (Me._fldInvoiceDefaultUseLetterheadGraphic.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultUseLetterheadGraphic = value
                   Me.SendPropertyChanged("fldInvoiceDefaultUseLetterheadGraphic")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectDueDateTaskListOn", DbType:="Bit")>  _
       Public Property fldDefaultProjectDueDateTaskListOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDefaultProjectDueDateTaskListOn
           End Get
           Set
               If (Me._fldDefaultProjectDueDateTaskListOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectDueDateTaskListOn = value
                   Me.SendPropertyChanged("fldDefaultProjectDueDateTaskListOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectDueDateTaskListValue", DbType:="SmallInt")>  _
       Public Property fldDefaultProjectDueDateTaskListValue() As System.Nullable(Of Short)
           Get
               Return Me._fldDefaultProjectDueDateTaskListValue
           End Get
           Set
               If (Me._fldDefaultProjectDueDateTaskListValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectDueDateTaskListValue = value
                   Me.SendPropertyChanged("fldDefaultProjectDueDateTaskListValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectDueDateTaskListUnit", DbType:="Int")>  _
       Public Property fldDefaultProjectDueDateTaskListUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldDefaultProjectDueDateTaskListUnit
           End Get
           Set
               If (Me._fldDefaultProjectDueDateTaskListUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectDueDateTaskListUnit = value
                   Me.SendPropertyChanged("fldDefaultProjectDueDateTaskListUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjecStatustNotUnprocessedTaskListOn", DbType:="Bit")>  _
       Public Property fldDefaultProjecStatustNotUnprocessedTaskListOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDefaultProjecStatustNotUnprocessedTaskListOn
           End Get
           Set
               If (Me._fldDefaultProjecStatustNotUnprocessedTaskListOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjecStatustNotUnprocessedTaskListOn = value
                   Me.SendPropertyChanged("fldDefaultProjecStatustNotUnprocessedTaskListOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjecStatustUnprocessedTaskListOn", DbType:="Bit")>  _
       Public Property fldDefaultProjecStatustUnprocessedTaskListOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDefaultProjecStatustUnprocessedTaskListOn
           End Get
           Set
               If (Me._fldDefaultProjecStatustUnprocessedTaskListOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjecStatustUnprocessedTaskListOn = value
                   Me.SendPropertyChanged("fldDefaultProjecStatustUnprocessedTaskListOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjecStatustUnprocessedTaskListValue", DbType:="SmallInt")>  _
       Public Property fldDefaultProjecStatustUnprocessedTaskListValue() As System.Nullable(Of Short)
           Get
               Return Me._fldDefaultProjecStatustUnprocessedTaskListValue
           End Get
           Set
               If (Me._fldDefaultProjecStatustUnprocessedTaskListValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjecStatustUnprocessedTaskListValue = value
                   Me.SendPropertyChanged("fldDefaultProjecStatustUnprocessedTaskListValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjecStatustUnprocessedTaskListUnit", DbType:="Int")>  _
       Public Property fldDefaultProjecStatustUnprocessedTaskListUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldDefaultProjecStatustUnprocessedTaskListUnit
           End Get
           Set
               If (Me._fldDefaultProjecStatustUnprocessedTaskListUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjecStatustUnprocessedTaskListUnit = value
                   Me.SendPropertyChanged("fldDefaultProjecStatustUnprocessedTaskListUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectEstimateTaskListOn", DbType:="Bit")>  _
       Public Property fldDefaultProjectEstimateTaskListOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDefaultProjectEstimateTaskListOn
           End Get
           Set
               If (Me._fldDefaultProjectEstimateTaskListOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectEstimateTaskListOn = value
                   Me.SendPropertyChanged("fldDefaultProjectEstimateTaskListOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectEstimateTaskListUnit", DbType:="Int")>  _
       Public Property fldDefaultProjectEstimateTaskListUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldDefaultProjectEstimateTaskListUnit
           End Get
           Set
               If (Me._fldDefaultProjectEstimateTaskListUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectEstimateTaskListUnit = value
                   Me.SendPropertyChanged("fldDefaultProjectEstimateTaskListUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultProjectEstimateTaskListValue", DbType:="SmallInt")>  _
       Public Property fldDefaultProjectEstimateTaskListValue() As System.Nullable(Of Short)
           Get
               Return Me._fldDefaultProjectEstimateTaskListValue
           End Get
           Set
               If (Me._fldDefaultProjectEstimateTaskListValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultProjectEstimateTaskListValue = value
                   Me.SendPropertyChanged("fldDefaultProjectEstimateTaskListValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStorageCaption1", DbType:="NVarChar(20)")>  _
       Public Property fldStorageCaption1() As String
           Get
               Return Me._fldStorageCaption1
           End Get
           Set
               If (String.Equals(Me._fldStorageCaption1, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStorageCaption1 = value
                   Me.SendPropertyChanged("fldStorageCaption1")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStorageCaption2", DbType:="NVarChar(20)")>  _
       Public Property fldStorageCaption2() As String
           Get
               Return Me._fldStorageCaption2
           End Get
           Set
               If (String.Equals(Me._fldStorageCaption2, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStorageCaption2 = value
                   Me.SendPropertyChanged("fldStorageCaption2")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStorageCaption3", DbType:="NVarChar(20)")>  _
       Public Property fldStorageCaption3() As String
           Get
               Return Me._fldStorageCaption3
           End Get
           Set
               If (String.Equals(Me._fldStorageCaption3, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStorageCaption3 = value
                   Me.SendPropertyChanged("fldStorageCaption3")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStorageCaption4", DbType:="NVarChar(20)")>  _
       Public Property fldStorageCaption4() As String
           Get
               Return Me._fldStorageCaption4
           End Get
           Set
               If (String.Equals(Me._fldStorageCaption4, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStorageCaption4 = value
                   Me.SendPropertyChanged("fldStorageCaption4")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStorageCaption5", DbType:="NVarChar(20)")>  _
       Public Property fldStorageCaption5() As String
           Get
               Return Me._fldStorageCaption5
           End Get
           Set
               If (String.Equals(Me._fldStorageCaption5, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStorageCaption5 = value
                   Me.SendPropertyChanged("fldStorageCaption5")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyTypeID", DbType:="Real")>  _
       Public Property fldCompanyTypeID() As System.Nullable(Of Single)
           Get
               Return Me._fldCompanyTypeID
           End Get
           Set
               If (Me._fldCompanyTypeID.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCompanyTypeID = value
                   Me.SendPropertyChanged("fldCompanyTypeID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStartingCaseNumber", DbType:="Int")>  _
       Public Property fldStartingCaseNumber() As System.Nullable(Of Integer)
           Get
               Return Me._fldStartingCaseNumber
           End Get
           Set
               If (Me._fldStartingCaseNumber.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldStartingCaseNumber = value
                   Me.SendPropertyChanged("fldStartingCaseNumber")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUseLetterheadGraphic", DbType:="Bit")>  _
       Public Property fldInvoiceUseLetterheadGraphic() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceUseLetterheadGraphic
           End Get
           Set
               If (Me._fldInvoiceUseLetterheadGraphic.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUseLetterheadGraphic = value
                   Me.SendPropertyChanged("fldInvoiceUseLetterheadGraphic")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSubtitle", DbType:="NVarChar(50)")>  _
       Public Property fldSubtitle() As String
           Get
               Return Me._fldSubtitle
           End Get
           Set
               If (String.Equals(Me._fldSubtitle, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSubtitle = value
                   Me.SendPropertyChanged("fldSubtitle")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPurchasePassword", DbType:="NVarChar(16)")>  _
       Public Property fldPurchasePassword() As String
           Get
               Return Me._fldPurchasePassword
           End Get
           Set
               If (String.Equals(Me._fldPurchasePassword, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPurchasePassword = value
                   Me.SendPropertyChanged("fldPurchasePassword")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldYearly", DbType:="NVarChar(16)")>  _
       Public Property fldYearly() As String
           Get
               Return Me._fldYearly
           End Get
           Set
               If (String.Equals(Me._fldYearly, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldYearly = value
                   Me.SendPropertyChanged("fldYearly")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldinvoiceDefaultZeroAmountDesc", DbType:="NVarChar(20)")>  _
       Public Property fldinvoiceDefaultZeroAmountDesc() As String
           Get
               Return Me._fldinvoiceDefaultZeroAmountDesc
           End Get
           Set
               If (String.Equals(Me._fldinvoiceDefaultZeroAmountDesc, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldinvoiceDefaultZeroAmountDesc = value
                   Me.SendPropertyChanged("fldinvoiceDefaultZeroAmountDesc")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFirstPageFooter", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceFirstPageFooter() As String
           Get
               Return Me._fldInvoiceFirstPageFooter
           End Get
           Set
               If (String.Equals(Me._fldInvoiceFirstPageFooter, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceFirstPageFooter = value
                   Me.SendPropertyChanged("fldInvoiceFirstPageFooter")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBodyPageHeader", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceBodyPageHeader() As String
           Get
               Return Me._fldInvoiceBodyPageHeader
           End Get
           Set
               If (String.Equals(Me._fldInvoiceBodyPageHeader, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBodyPageHeader = value
                   Me.SendPropertyChanged("fldInvoiceBodyPageHeader")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBodyPageFooter", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceBodyPageFooter() As String
           Get
               Return Me._fldInvoiceBodyPageFooter
           End Get
           Set
               If (String.Equals(Me._fldInvoiceBodyPageFooter, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBodyPageFooter = value
                   Me.SendPropertyChanged("fldInvoiceBodyPageFooter")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPurchasePackage", DbType:="NVarChar(10)")>  _
       Public Property fldPurchasePackage() As String
           Get
               Return Me._fldPurchasePackage
           End Get
           Set
               If (String.Equals(Me._fldPurchasePackage, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldPurchasePackage = value
                   Me.SendPropertyChanged("fldPurchasePackage")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCheckSum", DbType:="Int")>  _
       Public Property fldCheckSum() As System.Nullable(Of Integer)
           Get
               Return Me._fldCheckSum
           End Get
           Set
               If (Me._fldCheckSum.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCheckSum = value
                   Me.SendPropertyChanged("fldCheckSum")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardNote", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldTimeCardNote() As String
           Get
               Return Me._fldTimeCardNote
           End Get
           Set
               If (String.Equals(Me._fldTimeCardNote, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimeCardNote = value
                   Me.SendPropertyChanged("fldTimeCardNote")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceTotal", DbType:="Bit")>  _
       Public Property fldInvoiceTotal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceTotal
           End Get
           Set
               If (Me._fldInvoiceTotal.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceTotal = value
                   Me.SendPropertyChanged("fldInvoiceTotal")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleRecur", DbType:="Bit")>  _
       Public Property fldScheduleRecur() As System.Nullable(Of Boolean)
           Get
               Return Me._fldScheduleRecur
           End Get
           Set
               If (Me._fldScheduleRecur.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleRecur = value
                   Me.SendPropertyChanged("fldScheduleRecur")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleRecurValue", DbType:="Int")>  _
       Public Property fldScheduleRecurValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleRecurValue
           End Get
           Set
               If (Me._fldScheduleRecurValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleRecurValue = value
                   Me.SendPropertyChanged("fldScheduleRecurValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReoccurConfirmationLetter", DbType:="Bit")>  _
       Public Property fldReoccurConfirmationLetter() As System.Nullable(Of Boolean)
           Get
               Return Me._fldReoccurConfirmationLetter
           End Get
           Set
               If (Me._fldReoccurConfirmationLetter.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldReoccurConfirmationLetter = value
                   Me.SendPropertyChanged("fldReoccurConfirmationLetter")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderOn", DbType:="Bit")>  _
       Public Property fldScheduleReminderOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldScheduleReminderOn
           End Get
           Set
               If (Me._fldScheduleReminderOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleReminderOn = value
                   Me.SendPropertyChanged("fldScheduleReminderOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopup", DbType:="Bit")>  _
       Public Property fldSchedulePopup() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSchedulePopup
           End Get
           Set
               If (Me._fldSchedulePopup.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSchedulePopup = value
                   Me.SendPropertyChanged("fldSchedulePopup")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderValue", DbType:="Int")>  _
       Public Property fldScheduleReminderValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleReminderValue
           End Get
           Set
               If (Me._fldScheduleReminderValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleReminderValue = value
                   Me.SendPropertyChanged("fldScheduleReminderValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleReminderUnit", DbType:="Int")>  _
       Public Property fldScheduleReminderUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleReminderUnit
           End Get
           Set
               If (Me._fldScheduleReminderUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleReminderUnit = value
                   Me.SendPropertyChanged("fldScheduleReminderUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePersonal", DbType:="Bit")>  _
       Public Property fldSchedulePersonal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldSchedulePersonal
           End Get
           Set
               If (Me._fldSchedulePersonal.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSchedulePersonal = value
                   Me.SendPropertyChanged("fldSchedulePersonal")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePersonalContactID", DbType:="Int")>  _
       Public Property fldSchedulePersonalContactID() As System.Nullable(Of Integer)
           Get
               Return Me._fldSchedulePersonalContactID
           End Get
           Set
               If (Me._fldSchedulePersonalContactID.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSchedulePersonalContactID = value
                   Me.SendPropertyChanged("fldSchedulePersonalContactID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDefaultStatusID", DbType:="Int")>  _
       Public Property fldProjectDefaultStatusID() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectDefaultStatusID
           End Get
           Set
               If (Me._fldProjectDefaultStatusID.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectDefaultStatusID = value
                   Me.SendPropertyChanged("fldProjectDefaultStatusID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSplitProjects", DbType:="Bit")>  _
       Public Property fldInvoiceSplitProjects() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceSplitProjects
           End Get
           Set
               If (Me._fldInvoiceSplitProjects.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceSplitProjects = value
                   Me.SendPropertyChanged("fldInvoiceSplitProjects")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardDecimals", DbType:="Int")>  _
       Public Property fldTimeCardDecimals() As System.Nullable(Of Integer)
           Get
               Return Me._fldTimeCardDecimals
           End Get
           Set
               If (Me._fldTimeCardDecimals.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimeCardDecimals = value
                   Me.SendPropertyChanged("fldTimeCardDecimals")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectRequire", DbType:="Bit")>  _
       Public Property fldProjectRequire() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectRequire
           End Get
           Set
               If (Me._fldProjectRequire.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectRequire = value
                   Me.SendPropertyChanged("fldProjectRequire")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTotalLineDescExp", DbType:="NVarChar(50)")>  _
       Public Property fldInvoiceDefaultTotalLineDescExp() As String
           Get
               Return Me._fldInvoiceDefaultTotalLineDescExp
           End Get
           Set
               If (String.Equals(Me._fldInvoiceDefaultTotalLineDescExp, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTotalLineDescExp = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTotalLineDescExp")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceUnderlineTotal", DbType:="Bit")>  _
       Public Property fldInvoiceUnderlineTotal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceUnderlineTotal
           End Get
           Set
               If (Me._fldInvoiceUnderlineTotal.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceUnderlineTotal = value
                   Me.SendPropertyChanged("fldInvoiceUnderlineTotal")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultLongWorkCodes", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultLongWorkCodes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultLongWorkCodes
           End Get
           Set
               If (Me._fldInvoiceDefaultLongWorkCodes.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultLongWorkCodes = value
                   Me.SendPropertyChanged("fldInvoiceDefaultLongWorkCodes")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowToDoToTC", DbType:="Bit")>  _
       Public Property fldAllowToDoToTC() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAllowToDoToTC
           End Get
           Set
               If (Me._fldAllowToDoToTC.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAllowToDoToTC = value
                   Me.SendPropertyChanged("fldAllowToDoToTC")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowCallToTC", DbType:="Bit")>  _
       Public Property fldAllowCallToTC() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAllowCallToTC
           End Get
           Set
               If (Me._fldAllowCallToTC.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAllowCallToTC = value
                   Me.SendPropertyChanged("fldAllowCallToTC")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowScheduleToTC", DbType:="Bit")>  _
       Public Property fldAllowScheduleToTC() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAllowScheduleToTC
           End Get
           Set
               If (Me._fldAllowScheduleToTC.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAllowScheduleToTC = value
                   Me.SendPropertyChanged("fldAllowScheduleToTC")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultTypeNew", DbType:="Int")>  _
       Public Property fldInvoiceDefaultTypeNew() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultTypeNew
           End Get
           Set
               If (Me._fldInvoiceDefaultTypeNew.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultTypeNew = value
                   Me.SendPropertyChanged("fldInvoiceDefaultTypeNew")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultLevelofDetail", DbType:="Int")>  _
       Public Property fldInvoiceDefaultLevelofDetail() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultLevelofDetail
           End Get
           Set
               If (Me._fldInvoiceDefaultLevelofDetail.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultLevelofDetail = value
                   Me.SendPropertyChanged("fldInvoiceDefaultLevelofDetail")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintHours", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultPrintHours() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintHours
           End Get
           Set
               If (Me._fldInvoiceDefaultPrintHours.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintHours = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintHours")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintRates", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultPrintRates() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintRates
           End Get
           Set
               If (Me._fldInvoiceDefaultPrintRates.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintRates = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintRates")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultPrintColumns", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultPrintColumns() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultPrintColumns
           End Get
           Set
               If (Me._fldInvoiceDefaultPrintColumns.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultPrintColumns = value
                   Me.SendPropertyChanged("fldInvoiceDefaultPrintColumns")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMileageDescription", DbType:="NVarChar(50)")>  _
       Public Property fldMileageDescription() As String
           Get
               Return Me._fldMileageDescription
           End Get
           Set
               If (String.Equals(Me._fldMileageDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldMileageDescription = value
                   Me.SendPropertyChanged("fldMileageDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePreviousBalanceInterval", DbType:="Int")>  _
       Public Property fldInvoicePreviousBalanceInterval() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoicePreviousBalanceInterval
           End Get
           Set
               If (Me._fldInvoicePreviousBalanceInterval.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePreviousBalanceInterval = value
                   Me.SendPropertyChanged("fldInvoicePreviousBalanceInterval")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceBalanceIntervalSwitch", DbType:="Int")>  _
       Public Property fldInvoiceBalanceIntervalSwitch() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceBalanceIntervalSwitch
           End Get
           Set
               If (Me._fldInvoiceBalanceIntervalSwitch.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceBalanceIntervalSwitch = value
                   Me.SendPropertyChanged("fldInvoiceBalanceIntervalSwitch")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardUseProjectRate", DbType:="Money")>  _
       Public Property fldTimeCardUseProjectRate() As System.Nullable(Of Decimal)
           Get
               Return Me._fldTimeCardUseProjectRate
           End Get
           Set
               If (Me._fldTimeCardUseProjectRate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimeCardUseProjectRate = value
                   Me.SendPropertyChanged("fldTimeCardUseProjectRate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimersIndividual", DbType:="Bit")>  _
       Public Property fldTimersIndividual() As System.Nullable(Of Boolean)
           Get
               Return Me._fldTimersIndividual
           End Get
           Set
               If (Me._fldTimersIndividual.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimersIndividual = value
                   Me.SendPropertyChanged("fldTimersIndividual")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRestrictTimeEntry", DbType:="Bit")>  _
       Public Property fldRestrictTimeEntry() As System.Nullable(Of Boolean)
           Get
               Return Me._fldRestrictTimeEntry
           End Get
           Set
               If (Me._fldRestrictTimeEntry.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldRestrictTimeEntry = value
                   Me.SendPropertyChanged("fldRestrictTimeEntry")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRestrictTimeEntryDays", DbType:="Int")>  _
       Public Property fldRestrictTimeEntryDays() As System.Nullable(Of Integer)
           Get
               Return Me._fldRestrictTimeEntryDays
           End Get
           Set
               If (Me._fldRestrictTimeEntryDays.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldRestrictTimeEntryDays = value
                   Me.SendPropertyChanged("fldRestrictTimeEntryDays")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom1Label", DbType:="NVarChar(50)")>  _
       Public Property fldCustom1Label() As String
           Get
               Return Me._fldCustom1Label
           End Get
           Set
               If (String.Equals(Me._fldCustom1Label, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom1Label = value
                   Me.SendPropertyChanged("fldCustom1Label")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom2Label", DbType:="NVarChar(50)")>  _
       Public Property fldCustom2Label() As String
           Get
               Return Me._fldCustom2Label
           End Get
           Set
               If (String.Equals(Me._fldCustom2Label, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom2Label = value
                   Me.SendPropertyChanged("fldCustom2Label")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom3Label", DbType:="NVarChar(50)")>  _
       Public Property fldCustom3Label() As String
           Get
               Return Me._fldCustom3Label
           End Get
           Set
               If (String.Equals(Me._fldCustom3Label, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom3Label = value
                   Me.SendPropertyChanged("fldCustom3Label")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom4Label", DbType:="NVarChar(50)")>  _
       Public Property fldCustom4Label() As String
           Get
               Return Me._fldCustom4Label
           End Get
           Set
               If (String.Equals(Me._fldCustom4Label, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom4Label = value
                   Me.SendPropertyChanged("fldCustom4Label")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeType", DbType:="Int")>  _
       Public Property fldLateChargeType() As System.Nullable(Of Integer)
           Get
               Return Me._fldLateChargeType
           End Get
           Set
               If (Me._fldLateChargeType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeType = value
                   Me.SendPropertyChanged("fldLateChargeType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeInterestRate", DbType:="Float")>  _
       Public Property fldLateChargeInterestRate() As System.Nullable(Of Double)
           Get
               Return Me._fldLateChargeInterestRate
           End Get
           Set
               If (Me._fldLateChargeInterestRate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeInterestRate = value
                   Me.SendPropertyChanged("fldLateChargeInterestRate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeFlatFee", DbType:="Money")>  _
       Public Property fldLateChargeFlatFee() As System.Nullable(Of Decimal)
           Get
               Return Me._fldLateChargeFlatFee
           End Get
           Set
               If (Me._fldLateChargeFlatFee.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeFlatFee = value
                   Me.SendPropertyChanged("fldLateChargeFlatFee")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeEnable", DbType:="Bit")>  _
       Public Property fldLateChargeEnable() As System.Nullable(Of Boolean)
           Get
               Return Me._fldLateChargeEnable
           End Get
           Set
               If (Me._fldLateChargeEnable.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeEnable = value
                   Me.SendPropertyChanged("fldLateChargeEnable")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeInterestOnInterest", DbType:="Bit")>  _
       Public Property fldLateChargeInterestOnInterest() As System.Nullable(Of Boolean)
           Get
               Return Me._fldLateChargeInterestOnInterest
           End Get
           Set
               If (Me._fldLateChargeInterestOnInterest.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeInterestOnInterest = value
                   Me.SendPropertyChanged("fldLateChargeInterestOnInterest")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeDescription", DbType:="NVarChar(50)")>  _
       Public Property fldLateChargeDescription() As String
           Get
               Return Me._fldLateChargeDescription
           End Get
           Set
               If (String.Equals(Me._fldLateChargeDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeDescription = value
                   Me.SendPropertyChanged("fldLateChargeDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeSummaryParagraph", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldLateChargeSummaryParagraph() As String
           Get
               Return Me._fldLateChargeSummaryParagraph
           End Get
           Set
               If (String.Equals(Me._fldLateChargeSummaryParagraph, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeSummaryParagraph = value
                   Me.SendPropertyChanged("fldLateChargeSummaryParagraph")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectRequireReceiveDate", DbType:="Bit")>  _
       Public Property fldProjectRequireReceiveDate() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectRequireReceiveDate
           End Get
           Set
               If (Me._fldProjectRequireReceiveDate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectRequireReceiveDate = value
                   Me.SendPropertyChanged("fldProjectRequireReceiveDate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultToBeEmailed", DbType:="Bit")>  _
       Public Property fldInvoiceDefaultToBeEmailed() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceDefaultToBeEmailed
           End Get
           Set
               If (Me._fldInvoiceDefaultToBeEmailed.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultToBeEmailed = value
                   Me.SendPropertyChanged("fldInvoiceDefaultToBeEmailed")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultEmailFormat", DbType:="Int")>  _
       Public Property fldInvoiceDefaultEmailFormat() As System.Nullable(Of Integer)
           Get
               Return Me._fldInvoiceDefaultEmailFormat
           End Get
           Set
               If (Me._fldInvoiceDefaultEmailFormat.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceDefaultEmailFormat = value
                   Me.SendPropertyChanged("fldInvoiceDefaultEmailFormat")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldRanExistingUserRights", DbType:="Bit")>  _
       Public Property fldRanExistingUserRights() As System.Nullable(Of Boolean)
           Get
               Return Me._fldRanExistingUserRights
           End Get
           Set
               If (Me._fldRanExistingUserRights.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldRanExistingUserRights = value
                   Me.SendPropertyChanged("fldRanExistingUserRights")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceEmailSubject", DbType:="NVarChar(250)")>  _
       Public Property fldInvoiceEmailSubject() As String
           Get
               Return Me._fldInvoiceEmailSubject
           End Get
           Set
               If (String.Equals(Me._fldInvoiceEmailSubject, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceEmailSubject = value
                   Me.SendPropertyChanged("fldInvoiceEmailSubject")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceEmailMessage", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldInvoiceEmailMessage() As String
           Get
               Return Me._fldInvoiceEmailMessage
           End Get
           Set
               If (String.Equals(Me._fldInvoiceEmailMessage, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceEmailMessage = value
                   Me.SendPropertyChanged("fldInvoiceEmailMessage")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentManageFolders", DbType:="Bit")>  _
       Public Property fldDocumentManageFolders() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocumentManageFolders
           End Get
           Set
               If (Me._fldDocumentManageFolders.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentManageFolders = value
                   Me.SendPropertyChanged("fldDocumentManageFolders")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentManageFoldersSelection", DbType:="SmallInt")>  _
       Public Property fldDocumentManageFoldersSelection() As System.Nullable(Of Short)
           Get
               Return Me._fldDocumentManageFoldersSelection
           End Get
           Set
               If (Me._fldDocumentManageFoldersSelection.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentManageFoldersSelection = value
                   Me.SendPropertyChanged("fldDocumentManageFoldersSelection")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentManageFoldersPath", DbType:="NVarChar(255)")>  _
       Public Property fldDocumentManageFoldersPath() As String
           Get
               Return Me._fldDocumentManageFoldersPath
           End Get
           Set
               If (String.Equals(Me._fldDocumentManageFoldersPath, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentManageFoldersPath = value
                   Me.SendPropertyChanged("fldDocumentManageFoldersPath")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintTimeCardNotes", DbType:="Bit")>  _
       Public Property fldInvoicePrintTimeCardNotes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoicePrintTimeCardNotes
           End Get
           Set
               If (Me._fldInvoicePrintTimeCardNotes.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintTimeCardNotes = value
                   Me.SendPropertyChanged("fldInvoicePrintTimeCardNotes")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceInlineExpenses", DbType:="Bit")>  _
       Public Property fldInvoiceInlineExpenses() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceInlineExpenses
           End Get
           Set
               If (Me._fldInvoiceInlineExpenses.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceInlineExpenses = value
                   Me.SendPropertyChanged("fldInvoiceInlineExpenses")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintWorkCodes", DbType:="Bit")>  _
       Public Property fldInvoicePrintWorkCodes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoicePrintWorkCodes
           End Get
           Set
               If (Me._fldInvoicePrintWorkCodes.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintWorkCodes = value
                   Me.SendPropertyChanged("fldInvoicePrintWorkCodes")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOffice", DbType:="NVarChar(6)")>  _
       Public Property fldOffice() As String
           Get
               Return Me._fldOffice
           End Get
           Set
               If (String.Equals(Me._fldOffice, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldOffice = value
                   Me.SendPropertyChanged("fldOffice")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocManageInv", DbType:="Bit")>  _
       Public Property fldDocManageInv() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocManageInv
           End Get
           Set
               If (Me._fldDocManageInv.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocManageInv = value
                   Me.SendPropertyChanged("fldDocManageInv")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD5Caption", DbType:="NVarChar(255)")>  _
       Public Property fldUD5Caption() As String
           Get
               Return Me._fldUD5Caption
           End Get
           Set
               If (String.Equals(Me._fldUD5Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD5Caption = value
                   Me.SendPropertyChanged("fldUD5Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD6Caption", DbType:="NVarChar(255)")>  _
       Public Property fldUD6Caption() As String
           Get
               Return Me._fldUD6Caption
           End Get
           Set
               If (String.Equals(Me._fldUD6Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD6Caption = value
                   Me.SendPropertyChanged("fldUD6Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD7Caption", DbType:="NVarChar(255)")>  _
       Public Property fldUD7Caption() As String
           Get
               Return Me._fldUD7Caption
           End Get
           Set
               If (String.Equals(Me._fldUD7Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD7Caption = value
                   Me.SendPropertyChanged("fldUD7Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUD8Caption", DbType:="NVarChar(255)")>  _
       Public Property fldUD8Caption() As String
           Get
               Return Me._fldUD8Caption
           End Get
           Set
               If (String.Equals(Me._fldUD8Caption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUD8Caption = value
                   Me.SendPropertyChanged("fldUD8Caption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocManageWordInv", DbType:="Bit")>  _
       Public Property fldDocManageWordInv() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocManageWordInv
           End Get
           Set
               If (Me._fldDocManageWordInv.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocManageWordInv = value
                   Me.SendPropertyChanged("fldDocManageWordInv")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocManageEmailInv", DbType:="Bit")>  _
       Public Property fldDocManageEmailInv() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocManageEmailInv
           End Get
           Set
               If (Me._fldDocManageEmailInv.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocManageEmailInv = value
                   Me.SendPropertyChanged("fldDocManageEmailInv")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocManageInvReprint", DbType:="SmallInt")>  _
       Public Property fldDocManageInvReprint() As System.Nullable(Of Short)
           Get
               Return Me._fldDocManageInvReprint
           End Get
           Set
               If (Me._fldDocManageInvReprint.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocManageInvReprint = value
                   Me.SendPropertyChanged("fldDocManageInvReprint")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDOrganizerCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDOrganizerCaption() As String
           Get
               Return Me._fldUDOrganizerCaption
           End Get
           Set
               If (String.Equals(Me._fldUDOrganizerCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDOrganizerCaption = value
                   Me.SendPropertyChanged("fldUDOrganizerCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDPayrollCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDPayrollCaption() As String
           Get
               Return Me._fldUDPayrollCaption
           End Get
           Set
               If (String.Equals(Me._fldUDPayrollCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDPayrollCaption = value
                   Me.SendPropertyChanged("fldUDPayrollCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDSalesCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDSalesCaption() As String
           Get
               Return Me._fldUDSalesCaption
           End Get
           Set
               If (String.Equals(Me._fldUDSalesCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDSalesCaption = value
                   Me.SendPropertyChanged("fldUDSalesCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDEstimateCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDEstimateCaption() As String
           Get
               Return Me._fldUDEstimateCaption
           End Get
           Set
               If (String.Equals(Me._fldUDEstimateCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDEstimateCaption = value
                   Me.SendPropertyChanged("fldUDEstimateCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDAccountingCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDAccountingCaption() As String
           Get
               Return Me._fldUDAccountingCaption
           End Get
           Set
               If (String.Equals(Me._fldUDAccountingCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDAccountingCaption = value
                   Me.SendPropertyChanged("fldUDAccountingCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDTaxCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDTaxCaption() As String
           Get
               Return Me._fldUDTaxCaption
           End Get
           Set
               If (String.Equals(Me._fldUDTaxCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDTaxCaption = value
                   Me.SendPropertyChanged("fldUDTaxCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDPersonalCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDPersonalCaption() As String
           Get
               Return Me._fldUDPersonalCaption
           End Get
           Set
               If (String.Equals(Me._fldUDPersonalCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDPersonalCaption = value
                   Me.SendPropertyChanged("fldUDPersonalCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUDMarketingCaption", DbType:="NVarChar(255)")>  _
       Public Property fldUDMarketingCaption() As String
           Get
               Return Me._fldUDMarketingCaption
           End Get
           Set
               If (String.Equals(Me._fldUDMarketingCaption, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUDMarketingCaption = value
                   Me.SendPropertyChanged("fldUDMarketingCaption")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentMoveFile", DbType:="Bit")>  _
       Public Property fldDocumentMoveFile() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocumentMoveFile
           End Get
           Set
               If (Me._fldDocumentMoveFile.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentMoveFile = value
                   Me.SendPropertyChanged("fldDocumentMoveFile")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocManageFileType", DbType:="Bit")>  _
       Public Property fldDocManageFileType() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocManageFileType
           End Get
           Set
               If (Me._fldDocManageFileType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocManageFileType = value
                   Me.SendPropertyChanged("fldDocManageFileType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectUseStatusGroups", DbType:="Bit")>  _
       Public Property fldProjectUseStatusGroups() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectUseStatusGroups
           End Get
           Set
               If (Me._fldProjectUseStatusGroups.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectUseStatusGroups = value
                   Me.SendPropertyChanged("fldProjectUseStatusGroups")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectRequireLocations", DbType:="Bit")>  _
       Public Property fldProjectRequireLocations() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectRequireLocations
           End Get
           Set
               If (Me._fldProjectRequireLocations.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectRequireLocations = value
                   Me.SendPropertyChanged("fldProjectRequireLocations")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAgingToday", DbType:="Bit")>  _
       Public Property fldAgingToday() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAgingToday
           End Get
           Set
               If (Me._fldAgingToday.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAgingToday = value
                   Me.SendPropertyChanged("fldAgingToday")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAccountNumber", DbType:="Bit")>  _
       Public Property fldInvoicePrintAccountNumber() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoicePrintAccountNumber
           End Get
           Set
               If (Me._fldInvoicePrintAccountNumber.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintAccountNumber = value
                   Me.SendPropertyChanged("fldInvoicePrintAccountNumber")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceAutoApportionFlatRate", DbType:="Bit")>  _
       Public Property fldInvoiceAutoApportionFlatRate() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceAutoApportionFlatRate
           End Get
           Set
               If (Me._fldInvoiceAutoApportionFlatRate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceAutoApportionFlatRate = value
                   Me.SendPropertyChanged("fldInvoiceAutoApportionFlatRate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSupressReviewWatermark", DbType:="Bit")>  _
       Public Property fldInvoiceSupressReviewWatermark() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceSupressReviewWatermark
           End Get
           Set
               If (Me._fldInvoiceSupressReviewWatermark.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceSupressReviewWatermark = value
                   Me.SendPropertyChanged("fldInvoiceSupressReviewWatermark")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceProtectFinal", DbType:="Bit")>  _
       Public Property fldInvoiceProtectFinal() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoiceProtectFinal
           End Get
           Set
               If (Me._fldInvoiceProtectFinal.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoiceProtectFinal = value
                   Me.SendPropertyChanged("fldInvoiceProtectFinal")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectAllowMultipleStatuses", DbType:="Bit")>  _
       Public Property fldProjectAllowMultipleStatuses() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectAllowMultipleStatuses
           End Get
           Set
               If (Me._fldProjectAllowMultipleStatuses.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectAllowMultipleStatuses = value
                   Me.SendPropertyChanged("fldProjectAllowMultipleStatuses")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEnforceStatusOrder", DbType:="Bit")>  _
       Public Property fldProjectEnforceStatusOrder() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectEnforceStatusOrder
           End Get
           Set
               If (Me._fldProjectEnforceStatusOrder.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectEnforceStatusOrder = value
                   Me.SendPropertyChanged("fldProjectEnforceStatusOrder")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectCreateStatusGroups", DbType:="Bit")>  _
       Public Property fldProjectCreateStatusGroups() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectCreateStatusGroups
           End Get
           Set
               If (Me._fldProjectCreateStatusGroups.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectCreateStatusGroups = value
                   Me.SendPropertyChanged("fldProjectCreateStatusGroups")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeInterval", DbType:="Int")>  _
       Public Property fldLateChargeInterval() As System.Nullable(Of Integer)
           Get
               Return Me._fldLateChargeInterval
           End Get
           Set
               If (Me._fldLateChargeInterval.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeInterval = value
                   Me.SendPropertyChanged("fldLateChargeInterval")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLateChargeIntervalUnits", DbType:="Int")>  _
       Public Property fldLateChargeIntervalUnits() As System.Nullable(Of Integer)
           Get
               Return Me._fldLateChargeIntervalUnits
           End Get
           Set
               If (Me._fldLateChargeIntervalUnits.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldLateChargeIntervalUnits = value
                   Me.SendPropertyChanged("fldLateChargeIntervalUnits")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldConflictCheckText", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldConflictCheckText() As String
           Get
               Return Me._fldConflictCheckText
           End Get
           Set
               If (String.Equals(Me._fldConflictCheckText, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldConflictCheckText = value
                   Me.SendPropertyChanged("fldConflictCheckText")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardShowCompletedProjects", DbType:="Bit")>  _
       Public Property fldTimeCardShowCompletedProjects() As System.Nullable(Of Boolean)
           Get
               Return Me._fldTimeCardShowCompletedProjects
           End Get
           Set
               If (Me._fldTimeCardShowCompletedProjects.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimeCardShowCompletedProjects = value
                   Me.SendPropertyChanged("fldTimeCardShowCompletedProjects")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBMileageDescription", DbType:="NVarChar(255)")>  _
       Public Property fldQBMileageDescription() As String
           Get
               Return Me._fldQBMileageDescription
           End Get
           Set
               If (String.Equals(Me._fldQBMileageDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBMileageDescription = value
                   Me.SendPropertyChanged("fldQBMileageDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBDiscountDescription", DbType:="NVarChar(255)")>  _
       Public Property fldQBDiscountDescription() As String
           Get
               Return Me._fldQBDiscountDescription
           End Get
           Set
               If (String.Equals(Me._fldQBDiscountDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBDiscountDescription = value
                   Me.SendPropertyChanged("fldQBDiscountDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBLateFeeDescription", DbType:="NVarChar(255)")>  _
       Public Property fldQBLateFeeDescription() As String
           Get
               Return Me._fldQBLateFeeDescription
           End Get
           Set
               If (String.Equals(Me._fldQBLateFeeDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBLateFeeDescription = value
                   Me.SendPropertyChanged("fldQBLateFeeDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBExportInvoices", DbType:="Bit")>  _
       Public Property fldQBExportInvoices() As System.Nullable(Of Boolean)
           Get
               Return Me._fldQBExportInvoices
           End Get
           Set
               If (Me._fldQBExportInvoices.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBExportInvoices = value
                   Me.SendPropertyChanged("fldQBExportInvoices")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBSummaryInvDescription", DbType:="NVarChar(255)")>  _
       Public Property fldQBSummaryInvDescription() As String
           Get
               Return Me._fldQBSummaryInvDescription
           End Get
           Set
               If (String.Equals(Me._fldQBSummaryInvDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBSummaryInvDescription = value
                   Me.SendPropertyChanged("fldQBSummaryInvDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBExpenseDescription", DbType:="NVarChar(255)")>  _
       Public Property fldQBExpenseDescription() As String
           Get
               Return Me._fldQBExpenseDescription
           End Get
           Set
               If (String.Equals(Me._fldQBExpenseDescription, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldQBExpenseDescription = value
                   Me.SendPropertyChanged("fldQBExpenseDescription")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectRequireDurations", DbType:="Bit")>  _
       Public Property fldProjectRequireDurations() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectRequireDurations
           End Get
           Set
               If (Me._fldProjectRequireDurations.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectRequireDurations = value
                   Me.SendPropertyChanged("fldProjectRequireDurations")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentRequireProject", DbType:="Bit")>  _
       Public Property fldDocumentRequireProject() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocumentRequireProject
           End Get
           Set
               If (Me._fldDocumentRequireProject.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentRequireProject = value
                   Me.SendPropertyChanged("fldDocumentRequireProject")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentRequireFileType", DbType:="Bit")>  _
       Public Property fldDocumentRequireFileType() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocumentRequireFileType
           End Get
           Set
               If (Me._fldDocumentRequireFileType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentRequireFileType = value
                   Me.SendPropertyChanged("fldDocumentRequireFileType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmationCall", DbType:="Bit")>  _
       Public Property fldScheduleConfirmationCall() As System.Nullable(Of Boolean)
           Get
               Return Me._fldScheduleConfirmationCall
           End Get
           Set
               If (Me._fldScheduleConfirmationCall.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleConfirmationCall = value
                   Me.SendPropertyChanged("fldScheduleConfirmationCall")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmationValue", DbType:="Int")>  _
       Public Property fldScheduleConfirmationValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleConfirmationValue
           End Get
           Set
               If (Me._fldScheduleConfirmationValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleConfirmationValue = value
                   Me.SendPropertyChanged("fldScheduleConfirmationValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmationUnit", DbType:="Int")>  _
       Public Property fldScheduleConfirmationUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleConfirmationUnit
           End Get
           Set
               If (Me._fldScheduleConfirmationUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleConfirmationUnit = value
                   Me.SendPropertyChanged("fldScheduleConfirmationUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleConfirmationStaffID", DbType:="Int")>  _
       Public Property fldScheduleConfirmationStaffID() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleConfirmationStaffID
           End Get
           Set
               If (Me._fldScheduleConfirmationStaffID.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleConfirmationStaffID = value
                   Me.SendPropertyChanged("fldScheduleConfirmationStaffID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDurationHr", DbType:="Int")>  _
       Public Property fldScheduleDurationHr() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleDurationHr
           End Get
           Set
               If (Me._fldScheduleDurationHr.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleDurationHr = value
                   Me.SendPropertyChanged("fldScheduleDurationHr")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleDurationMin", DbType:="Int")>  _
       Public Property fldScheduleDurationMin() As System.Nullable(Of Integer)
           Get
               Return Me._fldScheduleDurationMin
           End Get
           Set
               If (Me._fldScheduleDurationMin.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleDurationMin = value
                   Me.SendPropertyChanged("fldScheduleDurationMin")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleTypeID", DbType:="NVarChar(50)")>  _
       Public Property fldScheduleTypeID() As String
           Get
               Return Me._fldScheduleTypeID
           End Get
           Set
               If (String.Equals(Me._fldScheduleTypeID, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleTypeID = value
                   Me.SendPropertyChanged("fldScheduleTypeID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupValue", DbType:="Int")>  _
       Public Property fldProjectPopupValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectPopupValue
           End Get
           Set
               If (Me._fldProjectPopupValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupValue = value
                   Me.SendPropertyChanged("fldProjectPopupValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupUnit", DbType:="Int")>  _
       Public Property fldProjectPopupUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectPopupUnit
           End Get
           Set
               If (Me._fldProjectPopupUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupUnit = value
                   Me.SendPropertyChanged("fldProjectPopupUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusUnprocessedPopupOn", DbType:="Bit")>  _
       Public Property fldProjectStatusUnprocessedPopupOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectStatusUnprocessedPopupOn
           End Get
           Set
               If (Me._fldProjectStatusUnprocessedPopupOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectStatusUnprocessedPopupOn = value
                   Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusUnprocessedPopupUnit", DbType:="Int")>  _
       Public Property fldProjectStatusUnprocessedPopupUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectStatusUnprocessedPopupUnit
           End Get
           Set
               If (Me._fldProjectStatusUnprocessedPopupUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectStatusUnprocessedPopupUnit = value
                   Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusUnprocessedPopupValue", DbType:="Int")>  _
       Public Property fldProjectStatusUnprocessedPopupValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectStatusUnprocessedPopupValue
           End Get
           Set
               If (Me._fldProjectStatusUnprocessedPopupValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectStatusUnprocessedPopupValue = value
                   Me.SendPropertyChanged("fldProjectStatusUnprocessedPopupValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopup", DbType:="Bit")>  _
       Public Property fldProjectPopup() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectPopup
           End Get
           Set
               If (Me._fldProjectPopup.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopup = value
                   Me.SendPropertyChanged("fldProjectPopup")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimatePopupOn", DbType:="Bit")>  _
       Public Property fldProjectEstimatePopupOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectEstimatePopupOn
           End Get
           Set
               If (Me._fldProjectEstimatePopupOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectEstimatePopupOn = value
                   Me.SendPropertyChanged("fldProjectEstimatePopupOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimatePopupUnit", DbType:="Int")>  _
       Public Property fldProjectEstimatePopupUnit() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectEstimatePopupUnit
           End Get
           Set
               If (Me._fldProjectEstimatePopupUnit.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectEstimatePopupUnit = value
                   Me.SendPropertyChanged("fldProjectEstimatePopupUnit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimatePopupValue", DbType:="Int")>  _
       Public Property fldProjectEstimatePopupValue() As System.Nullable(Of Integer)
           Get
               Return Me._fldProjectEstimatePopupValue
           End Get
           Set
               If (Me._fldProjectEstimatePopupValue.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectEstimatePopupValue = value
                   Me.SendPropertyChanged("fldProjectEstimatePopupValue")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusNotUnprocessedPopupOn", DbType:="Bit")>  _
       Public Property fldProjectStatusNotUnprocessedPopupOn() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectStatusNotUnprocessedPopupOn
           End Get
           Set
               If (Me._fldProjectStatusNotUnprocessedPopupOn.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectStatusNotUnprocessedPopupOn = value
                   Me.SendPropertyChanged("fldProjectStatusNotUnprocessedPopupOn")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoicePrintAmounts", DbType:="Bit")>  _
       Public Property fldInvoicePrintAmounts() As System.Nullable(Of Boolean)
           Get
               Return Me._fldInvoicePrintAmounts
           End Get
           Set
               If (Me._fldInvoicePrintAmounts.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldInvoicePrintAmounts = value
                   Me.SendPropertyChanged("fldInvoicePrintAmounts")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine3", DbType:="NVarChar(50)")>  _
       Public Property fldAddressLine3() As String
           Get
               Return Me._fldAddressLine3
           End Get
           Set
               If (String.Equals(Me._fldAddressLine3, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAddressLine3 = value
                   Me.SendPropertyChanged("fldAddressLine3")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCopyProjectNotes", DbType:="Bit")>  _
       Public Property fldCopyProjectNotes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldCopyProjectNotes
           End Get
           Set
               If (Me._fldCopyProjectNotes.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCopyProjectNotes = value
                   Me.SendPropertyChanged("fldCopyProjectNotes")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultAreaCode", DbType:="NVarChar(3)")>  _
       Public Property fldDefaultAreaCode() As String
           Get
               Return Me._fldDefaultAreaCode
           End Get
           Set
               If (String.Equals(Me._fldDefaultAreaCode, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDefaultAreaCode = value
                   Me.SendPropertyChanged("fldDefaultAreaCode")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUseMyCompanyCityStateZipAsDefault", DbType:="Bit")>  _
       Public Property fldUseMyCompanyCityStateZipAsDefault() As System.Nullable(Of Boolean)
           Get
               Return Me._fldUseMyCompanyCityStateZipAsDefault
           End Get
           Set
               If (Me._fldUseMyCompanyCityStateZipAsDefault.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldUseMyCompanyCityStateZipAsDefault = value
                   Me.SendPropertyChanged("fldUseMyCompanyCityStateZipAsDefault")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTimeCardClientsOnly", DbType:="Bit")>  _
       Public Property fldTimeCardClientsOnly() As System.Nullable(Of Boolean)
           Get
               Return Me._fldTimeCardClientsOnly
           End Get
           Set
               If (Me._fldTimeCardClientsOnly.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldTimeCardClientsOnly = value
                   Me.SendPropertyChanged("fldTimeCardClientsOnly")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldListManage21AllowQuickAdd", DbType:="Bit")>  _
       Public Property fldListManage21AllowQuickAdd() As System.Nullable(Of Boolean)
           Get
               Return Me._fldListManage21AllowQuickAdd
           End Get
           Set
               If (Me._fldListManage21AllowQuickAdd.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldListManage21AllowQuickAdd = value
                   Me.SendPropertyChanged("fldListManage21AllowQuickAdd")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldListManage22AllowQuickAdd", DbType:="Bit")>  _
       Public Property fldListManage22AllowQuickAdd() As System.Nullable(Of Boolean)
           Get
               Return Me._fldListManage22AllowQuickAdd
           End Get
           Set
               If (Me._fldListManage22AllowQuickAdd.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldListManage22AllowQuickAdd = value
                   Me.SendPropertyChanged("fldListManage22AllowQuickAdd")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEnableEstimates", DbType:="Bit")>  _
       Public Property fldProjectEnableEstimates() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectEnableEstimates
           End Get
           Set
               If (Me._fldProjectEnableEstimates.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectEnableEstimates = value
                   Me.SendPropertyChanged("fldProjectEnableEstimates")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBudgetUsesTimeCards", DbType:="Bit")>  _
       Public Property fldBudgetUsesTimeCards() As System.Nullable(Of Boolean)
           Get
               Return Me._fldBudgetUsesTimeCards
           End Get
           Set
               If (Me._fldBudgetUsesTimeCards.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldBudgetUsesTimeCards = value
                   Me.SendPropertyChanged("fldBudgetUsesTimeCards")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListYellow", DbType:="Bit")>  _
       Public Property fldProjectActivityListYellow() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectActivityListYellow
           End Get
           Set
               If (Me._fldProjectActivityListYellow.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListYellow = value
                   Me.SendPropertyChanged("fldProjectActivityListYellow")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupReminderYellow", DbType:="Bit")>  _
       Public Property fldProjectPopupReminderYellow() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectPopupReminderYellow
           End Get
           Set
               If (Me._fldProjectPopupReminderYellow.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupReminderYellow = value
                   Me.SendPropertyChanged("fldProjectPopupReminderYellow")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListRed", DbType:="Bit")>  _
       Public Property fldProjectActivityListRed() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectActivityListRed
           End Get
           Set
               If (Me._fldProjectActivityListRed.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListRed = value
                   Me.SendPropertyChanged("fldProjectActivityListRed")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupReminderRed", DbType:="Bit")>  _
       Public Property fldProjectPopupReminderRed() As System.Nullable(Of Boolean)
           Get
               Return Me._fldProjectPopupReminderRed
           End Get
           Set
               If (Me._fldProjectPopupReminderRed.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupReminderRed = value
                   Me.SendPropertyChanged("fldProjectPopupReminderRed")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListYellowHour", DbType:="Float")>  _
       Public Property fldProjectActivityListYellowHour() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListYellowHour
           End Get
           Set
               If (Me._fldProjectActivityListYellowHour.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListYellowHour = value
                   Me.SendPropertyChanged("fldProjectActivityListYellowHour")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListYellowCost", DbType:="Float")>  _
       Public Property fldProjectActivityListYellowCost() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListYellowCost
           End Get
           Set
               If (Me._fldProjectActivityListYellowCost.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListYellowCost = value
                   Me.SendPropertyChanged("fldProjectActivityListYellowCost")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListYellowPrice", DbType:="Float")>  _
       Public Property fldProjectActivityListYellowPrice() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListYellowPrice
           End Get
           Set
               If (Me._fldProjectActivityListYellowPrice.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListYellowPrice = value
                   Me.SendPropertyChanged("fldProjectActivityListYellowPrice")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupReminderYellowHour", DbType:="Float")>  _
       Public Property fldProjectPopupReminderYellowHour() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopupReminderYellowHour
           End Get
           Set
               If (Me._fldProjectPopupReminderYellowHour.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupReminderYellowHour = value
                   Me.SendPropertyChanged("fldProjectPopupReminderYellowHour")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupReminderYellowCost", DbType:="Float")>  _
       Public Property fldProjectPopupReminderYellowCost() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopupReminderYellowCost
           End Get
           Set
               If (Me._fldProjectPopupReminderYellowCost.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupReminderYellowCost = value
                   Me.SendPropertyChanged("fldProjectPopupReminderYellowCost")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopupReminderYellowPrice", DbType:="Float")>  _
       Public Property fldProjectPopupReminderYellowPrice() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopupReminderYellowPrice
           End Get
           Set
               If (Me._fldProjectPopupReminderYellowPrice.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopupReminderYellowPrice = value
                   Me.SendPropertyChanged("fldProjectPopupReminderYellowPrice")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListRedHour", DbType:="Float")>  _
       Public Property fldProjectActivityListRedHour() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListRedHour
           End Get
           Set
               If (Me._fldProjectActivityListRedHour.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListRedHour = value
                   Me.SendPropertyChanged("fldProjectActivityListRedHour")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListRedCost", DbType:="Float")>  _
       Public Property fldProjectActivityListRedCost() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListRedCost
           End Get
           Set
               If (Me._fldProjectActivityListRedCost.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListRedCost = value
                   Me.SendPropertyChanged("fldProjectActivityListRedCost")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectActivityListRedPrice", DbType:="Float")>  _
       Public Property fldProjectActivityListRedPrice() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectActivityListRedPrice
           End Get
           Set
               If (Me._fldProjectActivityListRedPrice.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectActivityListRedPrice = value
                   Me.SendPropertyChanged("fldProjectActivityListRedPrice")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopUpReminderRedHour", DbType:="Float")>  _
       Public Property fldProjectPopUpReminderRedHour() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopUpReminderRedHour
           End Get
           Set
               If (Me._fldProjectPopUpReminderRedHour.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopUpReminderRedHour = value
                   Me.SendPropertyChanged("fldProjectPopUpReminderRedHour")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopUpReminderRedCost", DbType:="Float")>  _
       Public Property fldProjectPopUpReminderRedCost() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopUpReminderRedCost
           End Get
           Set
               If (Me._fldProjectPopUpReminderRedCost.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopUpReminderRedCost = value
                   Me.SendPropertyChanged("fldProjectPopUpReminderRedCost")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectPopUpReminderRedPrice", DbType:="Float")>  _
       Public Property fldProjectPopUpReminderRedPrice() As System.Nullable(Of Double)
           Get
               Return Me._fldProjectPopUpReminderRedPrice
           End Get
           Set
               If (Me._fldProjectPopUpReminderRedPrice.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldProjectPopUpReminderRedPrice = value
                   Me.SendPropertyChanged("fldProjectPopUpReminderRedPrice")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAPAccountRefListID", DbType:="NVarChar(32)")>  _
       Public Property fldAPAccountRefListID() As String
           Get
               Return Me._fldAPAccountRefListID
           End Get
           Set
               If (String.Equals(Me._fldAPAccountRefListID, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAPAccountRefListID = value
                   Me.SendPropertyChanged("fldAPAccountRefListID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleFilterSubjects", DbType:="Bit")>  _
       Public Property fldScheduleFilterSubjects() As System.Nullable(Of Boolean)
           Get
               Return Me._fldScheduleFilterSubjects
           End Get
           Set
               If (Me._fldScheduleFilterSubjects.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleFilterSubjects = value
                   Me.SendPropertyChanged("fldScheduleFilterSubjects")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleFilterWorkCodes", DbType:="Bit")>  _
       Public Property fldScheduleFilterWorkCodes() As System.Nullable(Of Boolean)
           Get
               Return Me._fldScheduleFilterWorkCodes
           End Get
           Set
               If (Me._fldScheduleFilterWorkCodes.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldScheduleFilterWorkCodes = value
                   Me.SendPropertyChanged("fldScheduleFilterWorkCodes")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentAutoCreateFolders", DbType:="Bit")>  _
       Public Property fldDocumentAutoCreateFolders() As System.Nullable(Of Boolean)
           Get
               Return Me._fldDocumentAutoCreateFolders
           End Get
           Set
               If (Me._fldDocumentAutoCreateFolders.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentAutoCreateFolders = value
                   Me.SendPropertyChanged("fldDocumentAutoCreateFolders")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentArchiveMonthInterval", DbType:="Int")>  _
       Public Property fldDocumentArchiveMonthInterval() As System.Nullable(Of Integer)
           Get
               Return Me._fldDocumentArchiveMonthInterval
           End Get
           Set
               If (Me._fldDocumentArchiveMonthInterval.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentArchiveMonthInterval = value
                   Me.SendPropertyChanged("fldDocumentArchiveMonthInterval")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentArchiveYearInterval", DbType:="Int")>  _
       Public Property fldDocumentArchiveYearInterval() As System.Nullable(Of Integer)
           Get
               Return Me._fldDocumentArchiveYearInterval
           End Get
           Set
               If (Me._fldDocumentArchiveYearInterval.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDocumentArchiveYearInterval = value
                   Me.SendPropertyChanged("fldDocumentArchiveYearInterval")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalesTaxPercentage", DbType:="Real")>  _
       Public Property fldSalesTaxPercentage() As System.Nullable(Of Single)
           Get
               Return Me._fldSalesTaxPercentage
           End Get
           Set
               If (Me._fldSalesTaxPercentage.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSalesTaxPercentage = value
                   Me.SendPropertyChanged("fldSalesTaxPercentage")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalesTaxExpenseCode", DbType:="Int")>  _
       Public Property fldSalesTaxExpenseCode() As System.Nullable(Of Integer)
           Get
               Return Me._fldSalesTaxExpenseCode
           End Get
           Set
               If (Me._fldSalesTaxExpenseCode.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldSalesTaxExpenseCode = value
                   Me.SendPropertyChanged("fldSalesTaxExpenseCode")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBeginningDate", DbType:="DateTime")>  _
       Public Property fldBeginningDate() As System.Nullable(Of Date)
           Get
               Return Me._fldBeginningDate
           End Get
           Set
               If (Me._fldBeginningDate.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldBeginningDate = value
                   Me.SendPropertyChanged("fldBeginningDate")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDepositToAccountListID", DbType:="NVarChar(32)")>  _
       Public Property fldDepositToAccountListID() As String
           Get
               Return Me._fldDepositToAccountListID
           End Get
           Set
               If (String.Equals(Me._fldDepositToAccountListID, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldDepositToAccountListID = value
                   Me.SendPropertyChanged("fldDepositToAccountListID")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowProjectToTC", DbType:="Bit")>  _
       Public Property fldAllowProjectToTC() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAllowProjectToTC
           End Get
           Set
               If (Me._fldAllowProjectToTC.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAllowProjectToTC = value
                   Me.SendPropertyChanged("fldAllowProjectToTC")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowStatusToTC", DbType:="Bit")>  _
       Public Property fldAllowStatusToTC() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAllowStatusToTC
           End Get
           Set
               If (Me._fldAllowStatusToTC.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAllowStatusToTC = value
                   Me.SendPropertyChanged("fldAllowStatusToTC")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
       Public Property fldAudit() As String
           Get
               Return Me._fldAudit
           End Get
           Set
               If (String.Equals(Me._fldAudit, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAudit = value
                   Me.SendPropertyChanged("fldAudit")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldApportionBehavior", DbType:="Int")>  _
       Public Property fldApportionBehavior() As System.Nullable(Of Integer)
           Get
               Return Me._fldApportionBehavior
           End Get
           Set
               If (Me._fldApportionBehavior.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldApportionBehavior = value
                   Me.SendPropertyChanged("fldApportionBehavior")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCustom5Label", DbType:="NVarChar(50)")>  _
       Public Property fldCustom5Label() As String
           Get
               Return Me._fldCustom5Label
           End Get
           Set
               If (String.Equals(Me._fldCustom5Label, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldCustom5Label = value
                   Me.SendPropertyChanged("fldCustom5Label")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSendType", DbType:="Int")>  _
       Public Property fldEmailSendType() As System.Nullable(Of Integer)
           Get
               Return Me._fldEmailSendType
           End Get
           Set
               If (Me._fldEmailSendType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSendType = value
                   Me.SendPropertyChanged("fldEmailSendType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSMTPServer", DbType:="NVarChar(50)")>  _
       Public Property fldEmailSMTPServer() As String
           Get
               Return Me._fldEmailSMTPServer
           End Get
           Set
               If (String.Equals(Me._fldEmailSMTPServer, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSMTPServer = value
                   Me.SendPropertyChanged("fldEmailSMTPServer")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSMTPAccount", DbType:="NVarChar(50)")>  _
       Public Property fldEmailSMTPAccount() As String
           Get
               Return Me._fldEmailSMTPAccount
           End Get
           Set
               If (String.Equals(Me._fldEmailSMTPAccount, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSMTPAccount = value
                   Me.SendPropertyChanged("fldEmailSMTPAccount")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSMTPPassword", DbType:="NVarChar(50)")>  _
       Public Property fldEmailSMTPPassword() As String
           Get
               Return Me._fldEmailSMTPPassword
           End Get
           Set
               If (String.Equals(Me._fldEmailSMTPPassword, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSMTPPassword = value
                   Me.SendPropertyChanged("fldEmailSMTPPassword")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSMTPMailFrom", DbType:="NVarChar(50)")>  _
       Public Property fldEmailSMTPMailFrom() As String
           Get
               Return Me._fldEmailSMTPMailFrom
           End Get
           Set
               If (String.Equals(Me._fldEmailSMTPMailFrom, value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSMTPMailFrom = value
                   Me.SendPropertyChanged("fldEmailSMTPMailFrom")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailSMTPAuthenticationType", DbType:="Int")>  _
       Public Property fldEmailSMTPAuthenticationType() As System.Nullable(Of Integer)
           Get
               Return Me._fldEmailSMTPAuthenticationType
           End Get
           Set
               If (Me._fldEmailSMTPAuthenticationType.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailSMTPAuthenticationType = value
                   Me.SendPropertyChanged("fldEmailSMTPAuthenticationType")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailCorrectSetup", DbType:="Bit")>  _
       Public Property fldEmailCorrectSetup() As System.Nullable(Of Boolean)
           Get
               Return Me._fldEmailCorrectSetup
           End Get
           Set
               If (Me._fldEmailCorrectSetup.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldEmailCorrectSetup = value
                   Me.SendPropertyChanged("fldEmailCorrectSetup")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAGANEnable", DbType:="Bit")>  _
       Public Property fldAGANEnable() As System.Nullable(Of Boolean)
           Get
               Return Me._fldAGANEnable
           End Get
           Set
               If (Me._fldAGANEnable.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAGANEnable = value
                   Me.SendPropertyChanged("fldAGANEnable")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAGANLetters", DbType:="Int")>  _
       Public Property fldAGANLetters() As System.Nullable(Of Integer)
           Get
               Return Me._fldAGANLetters
           End Get
           Set
               If (Me._fldAGANLetters.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAGANLetters = value
                   Me.SendPropertyChanged("fldAGANLetters")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAGANNumbers", DbType:="Int")>  _
       Public Property fldAGANNumbers() As System.Nullable(Of Integer)
           Get
               Return Me._fldAGANNumbers
           End Get
           Set
               If (Me._fldAGANNumbers.Equals(value) = false) Then
                   Me.SendPropertyChanging()
                   Me._fldAGANNumbers = value
                   Me.SendPropertyChanged("fldAGANNumbers")
               End If
           End Set
       End Property

       <System.Data.Linq.Mapping.AssociationAttribute(Name:="tblMyCompanyInfo_tblMyCompanyInfo2", Storage:="_tblMyCompanyInfo2s", ThisKey:="fldCompanyID", OtherKey:="fldCompanyID")>  _
       Public Property tblMyCompanyInfo2s() As System.Data.Linq.EntitySet(Of tblMyCompanyInfo2)
           Get
               Return Me._tblMyCompanyInfo2s
           End Get
           Set
               Me._tblMyCompanyInfo2s.Assign(value)
           End Set
       End Property

       <System.Data.Linq.Mapping.AssociationAttribute(Name:="tblMyCompanyInfo_tblEmployee", Storage:="_tblEmployees", ThisKey:="fldCompanyID", OtherKey:="fldCompanyID")>  _
       Public Property tblEmployees() As System.Data.Linq.EntitySet(Of tblEmployee)
           Get
               Return Me._tblEmployees
           End Get
           Set
               Me._tblEmployees.Assign(value)
           End Set
       End Property

       Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

       Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

       Protected Overridable Sub SendPropertyChanging()
           If (Not (Me.PropertyChangingEvent) Is Nothing) Then
               RaiseEvent PropertyChanging(Me, tblMyCompanyInfo.emptyChangingEventArgs)
           End If
       End Sub

       Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
           If (Not (Me.PropertyChangedEvent) Is Nothing) Then
               RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
           End If
       End Sub

       Private Sub attach_tblMyCompanyInfo2s(ByVal entity As tblMyCompanyInfo2)
           Me.SendPropertyChanging()
           entity.tblMyCompanyInfo = Me
       End Sub

       Private Sub detach_tblMyCompanyInfo2s(ByVal entity As tblMyCompanyInfo2)
           Me.SendPropertyChanging()
           entity.tblMyCompanyInfo = Nothing
       End Sub

       Private Sub attach_tblEmployees(ByVal entity As tblEmployee)
           Me.SendPropertyChanging()
           entity.tblMyCompanyInfo = Me
       End Sub

       Private Sub detach_tblEmployees(ByVal entity As tblEmployee)
           Me.SendPropertyChanging()
           entity.tblMyCompanyInfo = Nothing
       End Sub
   End Class
