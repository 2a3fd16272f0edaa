namespace Event_Manager {
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {

        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class tblEmployeesDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {

            private global::System.Data.DataColumn columnfldEmployeeID;

            private global::System.Data.DataColumn columnfldAdmin;

            private global::System.Data.DataColumn columnfldFirstName;

            private global::System.Data.DataColumn columnfldLastName;

            private global::System.Data.DataColumn columnfldTitle;

            private global::System.Data.DataColumn columnfldEmailAddress;

            private global::System.Data.DataColumn columnfldHomePhone;

            private global::System.Data.DataColumn columnfldWorkPhone;

            private global::System.Data.DataColumn columnfldMobilePhone;

            private global::System.Data.DataColumn columnfldFax;

            private global::System.Data.DataColumn columnfldPager;

            private global::System.Data.DataColumn columnfldAddressLine1;

            private global::System.Data.DataColumn columnfldAddressLine2;

            private global::System.Data.DataColumn columnfldCity;

            private global::System.Data.DataColumn columnfldState;

            private global::System.Data.DataColumn columnfldZip;

            private global::System.Data.DataColumn columnfldLoginName;

            private global::System.Data.DataColumn columnfldSocialSecurityNum;

            private global::System.Data.DataColumn columnfldBirthdate;

            private global::System.Data.DataColumn columnfldEmployeeNotes;

            private global::System.Data.DataColumn columnfldEmployeeHireDate;

            private global::System.Data.DataColumn columnfldPassword;

            private global::System.Data.DataColumn columnfldTimeKeeper;

            private global::System.Data.DataColumn columnfldBillingManager;

            private global::System.Data.DataColumn columnfldEmployeeLastReview;

            private global::System.Data.DataColumn columnfldEmployeeSpouseName;

            private global::System.Data.DataColumn columnfldEmployeeSpouseWorkPhone;

            private global::System.Data.DataColumn columnfldAppointmentManager;

            private global::System.Data.DataColumn columnfldAllowPrivateContacts;

            private global::System.Data.DataColumn columnfldCurrentlyLoggedIn;

            private global::System.Data.DataColumn columnfldDateLastEmployed;

            private global::System.Data.DataColumn columnfldEmpPopupTodo;

            private global::System.Data.DataColumn columnfldEmpPopupCall;

            private global::System.Data.DataColumn columnfldEmpPopupSched;

            private global::System.Data.DataColumn columnfldEmpPopupProject;

            private global::System.Data.DataColumn columnfldEmpPopupStatus;

            private global::System.Data.DataColumn columnfldEmpPopupEmail;

            private global::System.Data.DataColumn columnfldCurrent;
            
            private global::System.Data.DataColumn columnfldPhoneExt;
            
            private global::System.Data.DataColumn columnfldProjectManager;
            
            private global::System.Data.DataColumn columnfldRecordsManager;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowProject;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowWorkCode;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowWorkCodeDescription;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowStartEndTimes;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowBillableTime;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowNotes;

            private global::System.Data.DataColumn columnfldAttorney;

            private global::System.Data.DataColumn columnfldInitials;

            private global::System.Data.DataColumn columnfldSortOrder;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowAcctNumber;

            private global::System.Data.DataColumn columnfldAllowToDoToTC;

            private global::System.Data.DataColumn columnfldAllowCallToTC;

            private global::System.Data.DataColumn columnfldAllowScheduleToTC;

            private global::System.Data.DataColumn columnfldSignatureGraphic;

            private global::System.Data.DataColumn columnfldSignatureText;

            private global::System.Data.DataColumn columnfldDefaultTab;

            private global::System.Data.DataColumn columnfldStorageInitialLocation;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListExpandNotes;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListExpandCombos;

            private global::System.Data.DataColumn columnfldEmployeeWCDefaultID;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListPopulateTime;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowDate;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowRate;

            private global::System.Data.DataColumn columnfldPalmPilotAccountManagerFlag;

            private global::System.Data.DataColumn columnfldLoginAutomatically;

            private global::System.Data.DataColumn columnfldMiddleInitial;

            private global::System.Data.DataColumn columnfldContactAdd;

            private global::System.Data.DataColumn columnfldContactEdit;

            private global::System.Data.DataColumn columnfldContactDel;

            private global::System.Data.DataColumn columnfldAltAdd;

            private global::System.Data.DataColumn columnfldAltEdit;

            private global::System.Data.DataColumn columnfldAltDel;

            private global::System.Data.DataColumn columnfldPersonalAdd;

            private global::System.Data.DataColumn columnfldPersonalEdit;

            private global::System.Data.DataColumn columnfldPersonalDel;

            private global::System.Data.DataColumn columnfldLinkAdd;

            private global::System.Data.DataColumn columnfldLinkDel;

            private global::System.Data.DataColumn columnfldNotesAdd;

            private global::System.Data.DataColumn columnfldNotesEdit;

            private global::System.Data.DataColumn columnfldNotesDel;

            private global::System.Data.DataColumn columnfldToDosAdd;

            private global::System.Data.DataColumn columnfldToDosEdit;

            private global::System.Data.DataColumn columnfldToDosDel;

            private global::System.Data.DataColumn columnfldCallsAdd;

            private global::System.Data.DataColumn columnfldCallsEdit;

            private global::System.Data.DataColumn columnfldCallsDel;

            private global::System.Data.DataColumn columnfldScheduleAdd;

            private global::System.Data.DataColumn columnfldScheduleEdit;

            private global::System.Data.DataColumn columnfldScheduleDel;

            private global::System.Data.DataColumn columnfldProjectAdd;

            private global::System.Data.DataColumn columnfldProjectEdit;

            private global::System.Data.DataColumn columnfldProjectDel;

            private global::System.Data.DataColumn columnfldRecordsAdd;

            private global::System.Data.DataColumn columnfldRecordsEdit;

            private global::System.Data.DataColumn columnfldRecordsDel;

            private global::System.Data.DataColumn columnfldAllowAdd;

            private global::System.Data.DataColumn columnfldAllowEdit;

            private global::System.Data.DataColumn columnfldAllowDel;

            private global::System.Data.DataColumn columnfldContactClientServices;

            private global::System.Data.DataColumn columnfldNotesHistory;

            private global::System.Data.DataColumn columnfldToDosTransfer;

            private global::System.Data.DataColumn columnfldToDosTimeCard;

            private global::System.Data.DataColumn columnfldToDosHistory;

            private global::System.Data.DataColumn columnfldCallsTransfer;

            private global::System.Data.DataColumn columnfldCallsTimeCard;

            private global::System.Data.DataColumn columnfldCallsHistory;

            private global::System.Data.DataColumn columnfldScheduleTransfer;

            private global::System.Data.DataColumn columnfldScheduleTimeCard;

            private global::System.Data.DataColumn columnfldScheduleHistory;

            private global::System.Data.DataColumn columnfldProjectPostStatus;

            private global::System.Data.DataColumn columnfldProjectTimeCard;

            private global::System.Data.DataColumn columnfldProjectStatusHistory;

            private global::System.Data.DataColumn columnfldProjectManage;

            private global::System.Data.DataColumn columnfldProjectReports;

            private global::System.Data.DataColumn columnfldProjectDelivery;

            private global::System.Data.DataColumn columnfldProjectList;

            private global::System.Data.DataColumn columnfldProjectEstimateProcessing;

            private global::System.Data.DataColumn columnfldBillingWIP;

            private global::System.Data.DataColumn columnfldBillingInvoicing;

            private global::System.Data.DataColumn columnfldBillingReceivables;
            
            private global::System.Data.DataColumn columnfldRecordsBox;

            private global::System.Data.DataColumn columnfldRecordsManage;

            private global::System.Data.DataColumn columnfldRecordsReports;

            private global::System.Data.DataColumn columnfldCompanyID;

            private global::System.Data.DataColumn columnfldSuperAdmin;

            private global::System.Data.DataColumn columnfldSuperUser;

            private global::System.Data.DataColumn columnfldDocumentCreate;

            private global::System.Data.DataColumn columnfldDocumentDelete;

            private global::System.Data.DataColumn columnfldDocumentDetails;

            private global::System.Data.DataColumn columnfldDocumentAdd;

            private global::System.Data.DataColumn columnfldDocumentCopyFile;

            private global::System.Data.DataColumn columnfldDocumentReports;

            private global::System.Data.DataColumn columnFullName;

            private global::System.Data.DataColumn columnLastFirstName;

            private global::System.Data.DataColumn columnFirstInitialLastName;

            private global::System.Data.DataColumn columnfldTimeSheetPrintInterval;

            private global::System.Data.DataColumn columnfldTimeSheetPrintGroupByProjects;

            private global::System.Data.DataColumn columnfldTimeSheetPrintSubTotalsByDate;

            private global::System.Data.DataColumn columnfldDocumentEmail;

            private global::System.Data.DataColumn columnfldDocumentTimeCard;

            private global::System.Data.DataColumn columnfldDocumentPostStatus;

            private global::System.Data.DataColumn columnfldDocumentManager;

            private global::System.Data.DataColumn columnfldEmployeeBurden;

            private global::System.Data.DataColumn columnfldShowTips;

            private global::System.Data.DataColumn columnfldScheduleTypeID;

            private global::System.Data.DataColumn columnfldImagerWidth;

            private global::System.Data.DataColumn columnfldImagerHeight;

            private global::System.Data.DataColumn columnfldImagerShowToolbar;

            private global::System.Data.DataColumn columnfldImagerAutoSize;

            private global::System.Data.DataColumn columnfldScheduleDurationHr;

            private global::System.Data.DataColumn columnfldScheduleDurationMin;

            private global::System.Data.DataColumn columnfldIPAddress;

            private global::System.Data.DataColumn columnfldEmpPopupEstimate;

            private global::System.Data.DataColumn columnfldScheduleMultiple;

            private global::System.Data.DataColumn columnfldNotesTimeCard;

            private global::System.Data.DataColumn columnfldBillingReports;

            private global::System.Data.DataColumn columnfldStaffNumber;

            private global::System.Data.DataColumn columnfldTimeCardInsertLongWorkCodeDescription;

            private global::System.Data.DataColumn columnfldContactReports;

            private global::System.Data.DataColumn columnfldActivityListManager;

            private global::System.Data.DataColumn columnfldQBListID;

            private global::System.Data.DataColumn columnfldQBEditSequence;

            private global::System.Data.DataColumn columnfldQBDirty;

            private global::System.Data.DataColumn columnfldSubContractor;

            private global::System.Data.DataColumn columnfldQBErrorDescription;

            private global::System.Data.DataColumn columnfldPreferredLocation;

            private global::System.Data.DataColumn columnfldBeginningBalance;

            private global::System.Data.DataColumn columnfldScheduleReports;

            private global::System.Data.DataColumn columnfldAllowProjectToTC;

            private global::System.Data.DataColumn columnfldAllowStatusToTC;
            
            private global::System.Data.DataColumn columnfldAudit;
            
            private global::System.Data.DataColumn columnfldPortalUserID;
            
            private global::System.Data.DataColumn columnfldDefaultToDoWorkCodeID;
            
            private global::System.Data.DataColumn columnfldDefaultCallWorkCodeID;
            
            private global::System.Data.DataColumn columnfldDefaultApptWorkCodeID;

            private global::System.Data.DataColumn columnfldTimeCardSummaryListShowStatus;

            private global::System.Data.DataColumn columnfldContactFinancialInfo;
            
            private global::System.Data.DataColumn columnfldDocumentReviewManager;
            
            private global::System.Data.DataColumn columnfldAllowReviewToTC;
            
            private global::System.Data.DataColumn columnfldEmpPopupReview;
            
            private global::System.Data.DataColumn columnSSMA_TimeStamp;
            
            private global::System.Data.DataColumn columnfldDisplayBalloonsForNewEvents;
            
            private global::System.Data.DataColumn columnfldOutlookSyncContacts;
            
            private global::System.Data.DataColumn columnfldOutlookSyncCalls;

            private global::System.Data.DataColumn columnfldOutlookSyncToDos;
            
            private global::System.Data.DataColumn columnfldOutlookSyncSchedule;
            
            private global::System.Data.DataColumn columnfldOutlookSyncContactsAccountManager;
            
            private global::System.Data.DataColumn columnfldOutlookSyncScheduleCompleted;
            
            private global::System.Data.DataColumn columnfldOutlookSyncCallsCompleted;
            
            private global::System.Data.DataColumn columnfldOutlookSyncToDosCompleted;
            
            private global::System.Data.DataColumn columnfldOutlookSyncEmail;
            
            private global::System.Data.DataColumn columnfldOutlookSyncAutoEnabled;
            
            private global::System.Data.DataColumn columnfldOutlookSyncInterval;
            
            private global::System.Data.DataColumn columnfldOutlookSyncTo;
            
            private global::System.Data.DataColumn columnfldOutlookSyncFrom;
            
            private global::System.Data.DataColumn columnfldOutlookSyncCategories;
            
            private global::System.Data.DataColumn columnfldComputerName;
            
            private global::System.Data.DataColumn columnfldQBPayrollItem;
            
            private global::System.Data.DataColumn columnfldIsSalary;
            
            private global::System.Data.DataColumn columnfldAlwaysConnectToQuickBooks;
            
            private global::System.Data.DataColumn columnfldOwner;
            
            private global::System.Data.DataColumn columnfldOfficer;
            
            private global::System.Data.DataColumn columnfldStatutory;
            
            private global::System.Data.DataColumn columnfldAddinLoggedOn;

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnfldEmployeeID = base.Columns["fldEmployeeID"];
                this.columnfldAdmin = base.Columns["fldAdmin"];
                this.columnfldFirstName = base.Columns["fldFirstName"];
                this.columnfldLastName = base.Columns["fldLastName"];
                this.columnfldTitle = base.Columns["fldTitle"];
                this.columnfldEmailAddress = base.Columns["fldEmailAddress"];
                this.columnfldHomePhone = base.Columns["fldHomePhone"];
                this.columnfldWorkPhone = base.Columns["fldWorkPhone"];
                this.columnfldMobilePhone = base.Columns["fldMobilePhone"];
                this.columnfldFax = base.Columns["fldFax"];
                this.columnfldPager = base.Columns["fldPager"];
                this.columnfldAddressLine1 = base.Columns["fldAddressLine1"];
                this.columnfldAddressLine2 = base.Columns["fldAddressLine2"];
                this.columnfldCity = base.Columns["fldCity"];
                this.columnfldState = base.Columns["fldState"];
                this.columnfldZip = base.Columns["fldZip"];
                this.columnfldLoginName = base.Columns["fldLoginName"];
                this.columnfldSocialSecurityNum = base.Columns["fldSocialSecurityNum"];
                this.columnfldBirthdate = base.Columns["fldBirthdate"];
                this.columnfldEmployeeNotes = base.Columns["fldEmployeeNotes"];
                this.columnfldEmployeeHireDate = base.Columns["fldEmployeeHireDate"];
                this.columnfldPassword = base.Columns["fldPassword"];
                this.columnfldTimeKeeper = base.Columns["fldTimeKeeper"];
                this.columnfldBillingManager = base.Columns["fldBillingManager"];
                this.columnfldEmployeeLastReview = base.Columns["fldEmployeeLastReview"];
                this.columnfldEmployeeSpouseName = base.Columns["fldEmployeeSpouseName"];
                this.columnfldEmployeeSpouseWorkPhone = base.Columns["fldEmployeeSpouseWorkPhone"];
                this.columnfldAppointmentManager = base.Columns["fldAppointmentManager"];
                this.columnfldAllowPrivateContacts = base.Columns["fldAllowPrivateContacts"];
                this.columnfldCurrentlyLoggedIn = base.Columns["fldCurrentlyLoggedIn"];
                this.columnfldDateLastEmployed = base.Columns["fldDateLastEmployed"];
                this.columnfldEmpPopupTodo = base.Columns["fldEmpPopupTodo"];
                this.columnfldEmpPopupCall = base.Columns["fldEmpPopupCall"];
                this.columnfldEmpPopupSched = base.Columns["fldEmpPopupSched"];
                this.columnfldEmpPopupProject = base.Columns["fldEmpPopupProject"];
                this.columnfldEmpPopupStatus = base.Columns["fldEmpPopupStatus"];
                this.columnfldEmpPopupEmail = base.Columns["fldEmpPopupEmail"];
                this.columnfldCurrent = base.Columns["fldCurrent"];
                this.columnfldPhoneExt = base.Columns["fldPhoneExt"];
                this.columnfldProjectManager = base.Columns["fldProjectManager"];
                this.columnfldRecordsManager = base.Columns["fldRecordsManager"];
                this.columnfldTimeCardSummaryListShowProject = base.Columns["fldTimeCardSummaryListShowProject"];
                this.columnfldTimeCardSummaryListShowWorkCode = base.Columns["fldTimeCardSummaryListShowWorkCode"];
                this.columnfldTimeCardSummaryListShowWorkCodeDescription = base.Columns["fldTimeCardSummaryListShowWorkCodeDescription"];
                this.columnfldTimeCardSummaryListShowStartEndTimes = base.Columns["fldTimeCardSummaryListShowStartEndTimes"];
                this.columnfldTimeCardSummaryListShowBillableTime = base.Columns["fldTimeCardSummaryListShowBillableTime"];
                this.columnfldTimeCardSummaryListShowNotes = base.Columns["fldTimeCardSummaryListShowNotes"];
                this.columnfldAttorney = base.Columns["fldAttorney"];
                this.columnfldInitials = base.Columns["fldInitials"];
                this.columnfldSortOrder = base.Columns["fldSortOrder"];
                this.columnfldTimeCardSummaryListShowAcctNumber = base.Columns["fldTimeCardSummaryListShowAcctNumber"];
                this.columnfldAllowToDoToTC = base.Columns["fldAllowToDoToTC"];
                this.columnfldAllowCallToTC = base.Columns["fldAllowCallToTC"];
                this.columnfldAllowScheduleToTC = base.Columns["fldAllowScheduleToTC"];
                this.columnfldSignatureGraphic = base.Columns["fldSignatureGraphic"];
                this.columnfldSignatureText = base.Columns["fldSignatureText"];
                this.columnfldDefaultTab = base.Columns["fldDefaultTab"];
                this.columnfldStorageInitialLocation = base.Columns["fldStorageInitialLocation"];
                this.columnfldTimeCardSummaryListExpandNotes = base.Columns["fldTimeCardSummaryListExpandNotes"];
                this.columnfldTimeCardSummaryListExpandCombos = base.Columns["fldTimeCardSummaryListExpandCombos"];
                this.columnfldEmployeeWCDefaultID = base.Columns["fldEmployeeWCDefaultID"];
                this.columnfldTimeCardSummaryListPopulateTime = base.Columns["fldTimeCardSummaryListPopulateTime"];
                this.columnfldTimeCardSummaryListShowDate = base.Columns["fldTimeCardSummaryListShowDate"];
                this.columnfldTimeCardSummaryListShowRate = base.Columns["fldTimeCardSummaryListShowRate"];
                this.columnfldPalmPilotAccountManagerFlag = base.Columns["fldPalmPilotAccountManagerFlag"];
                this.columnfldLoginAutomatically = base.Columns["fldLoginAutomatically"];
                this.columnfldMiddleInitial = base.Columns["fldMiddleInitial"];
                this.columnfldContactAdd = base.Columns["fldContactAdd"];
                this.columnfldContactEdit = base.Columns["fldContactEdit"];
                this.columnfldContactDel = base.Columns["fldContactDel"];
                this.columnfldAltAdd = base.Columns["fldAltAdd"];
                this.columnfldAltEdit = base.Columns["fldAltEdit"];
                this.columnfldAltDel = base.Columns["fldAltDel"];
                this.columnfldPersonalAdd = base.Columns["fldPersonalAdd"];
                this.columnfldPersonalEdit = base.Columns["fldPersonalEdit"];
                this.columnfldPersonalDel = base.Columns["fldPersonalDel"];
                this.columnfldLinkAdd = base.Columns["fldLinkAdd"];
                this.columnfldLinkDel = base.Columns["fldLinkDel"];
                this.columnfldNotesAdd = base.Columns["fldNotesAdd"];
                this.columnfldNotesEdit = base.Columns["fldNotesEdit"];
                this.columnfldNotesDel = base.Columns["fldNotesDel"];
                this.columnfldToDosAdd = base.Columns["fldToDosAdd"];
                this.columnfldToDosEdit = base.Columns["fldToDosEdit"];
                this.columnfldToDosDel = base.Columns["fldToDosDel"];
                this.columnfldCallsAdd = base.Columns["fldCallsAdd"];
                this.columnfldCallsEdit = base.Columns["fldCallsEdit"];
                this.columnfldCallsDel = base.Columns["fldCallsDel"];
                this.columnfldScheduleAdd = base.Columns["fldScheduleAdd"];
                this.columnfldScheduleEdit = base.Columns["fldScheduleEdit"];
                this.columnfldScheduleDel = base.Columns["fldScheduleDel"];
                this.columnfldProjectAdd = base.Columns["fldProjectAdd"];
                this.columnfldProjectEdit = base.Columns["fldProjectEdit"];
                this.columnfldProjectDel = base.Columns["fldProjectDel"];
                this.columnfldRecordsAdd = base.Columns["fldRecordsAdd"];
                this.columnfldRecordsEdit = base.Columns["fldRecordsEdit"];
                this.columnfldRecordsDel = base.Columns["fldRecordsDel"];
                this.columnfldAllowAdd = base.Columns["fldAllowAdd"];
                this.columnfldAllowEdit = base.Columns["fldAllowEdit"];
                this.columnfldAllowDel = base.Columns["fldAllowDel"];
                this.columnfldContactClientServices = base.Columns["fldContactClientServices"];
                this.columnfldNotesHistory = base.Columns["fldNotesHistory"];
                this.columnfldToDosTransfer = base.Columns["fldToDosTransfer"];
                this.columnfldToDosTimeCard = base.Columns["fldToDosTimeCard"];
                this.columnfldToDosHistory = base.Columns["fldToDosHistory"];
                this.columnfldCallsTransfer = base.Columns["fldCallsTransfer"];
                this.columnfldCallsTimeCard = base.Columns["fldCallsTimeCard"];
                this.columnfldCallsHistory = base.Columns["fldCallsHistory"];
                this.columnfldScheduleTransfer = base.Columns["fldScheduleTransfer"];
                this.columnfldScheduleTimeCard = base.Columns["fldScheduleTimeCard"];
                this.columnfldScheduleHistory = base.Columns["fldScheduleHistory"];
                this.columnfldProjectPostStatus = base.Columns["fldProjectPostStatus"];
                this.columnfldProjectTimeCard = base.Columns["fldProjectTimeCard"];
                this.columnfldProjectStatusHistory = base.Columns["fldProjectStatusHistory"];
                this.columnfldProjectManage = base.Columns["fldProjectManage"];
                this.columnfldProjectReports = base.Columns["fldProjectReports"];
                this.columnfldProjectDelivery = base.Columns["fldProjectDelivery"];
                this.columnfldProjectList = base.Columns["fldProjectList"];
                this.columnfldProjectEstimateProcessing = base.Columns["fldProjectEstimateProcessing"];
                this.columnfldBillingWIP = base.Columns["fldBillingWIP"];
                this.columnfldBillingInvoicing = base.Columns["fldBillingInvoicing"];
                this.columnfldBillingReceivables = base.Columns["fldBillingReceivables"];
                this.columnfldRecordsBox = base.Columns["fldRecordsBox"];
                this.columnfldRecordsManage = base.Columns["fldRecordsManage"];
                this.columnfldRecordsReports = base.Columns["fldRecordsReports"];
                this.columnfldCompanyID = base.Columns["fldCompanyID"];
                this.columnfldSuperAdmin = base.Columns["fldSuperAdmin"];
                this.columnfldSuperUser = base.Columns["fldSuperUser"];
                this.columnfldDocumentCreate = base.Columns["fldDocumentCreate"];
                this.columnfldDocumentDelete = base.Columns["fldDocumentDelete"];
                this.columnfldDocumentDetails = base.Columns["fldDocumentDetails"];
                this.columnfldDocumentAdd = base.Columns["fldDocumentAdd"];
                this.columnfldDocumentCopyFile = base.Columns["fldDocumentCopyFile"];
                this.columnfldDocumentReports = base.Columns["fldDocumentReports"];
                this.columnFullName = base.Columns["FullName"];
                this.columnLastFirstName = base.Columns["LastFirstName"];
                this.columnFirstInitialLastName = base.Columns["FirstInitialLastName"];
                this.columnfldTimeSheetPrintInterval = base.Columns["fldTimeSheetPrintInterval"];
                this.columnfldTimeSheetPrintGroupByProjects = base.Columns["fldTimeSheetPrintGroupByProjects"];
                this.columnfldTimeSheetPrintSubTotalsByDate = base.Columns["fldTimeSheetPrintSubTotalsByDate"];
                this.columnfldDocumentEmail = base.Columns["fldDocumentEmail"];
                this.columnfldDocumentTimeCard = base.Columns["fldDocumentTimeCard"];
                this.columnfldDocumentPostStatus = base.Columns["fldDocumentPostStatus"];
                this.columnfldDocumentManager = base.Columns["fldDocumentManager"];
                this.columnfldEmployeeBurden = base.Columns["fldEmployeeBurden"];
                this.columnfldShowTips = base.Columns["fldShowTips"];
                this.columnfldScheduleTypeID = base.Columns["fldScheduleTypeID"];
                this.columnfldImagerWidth = base.Columns["fldImagerWidth"];
                this.columnfldImagerHeight = base.Columns["fldImagerHeight"];
                this.columnfldImagerShowToolbar = base.Columns["fldImagerShowToolbar"];
                this.columnfldImagerAutoSize = base.Columns["fldImagerAutoSize"];
                this.columnfldScheduleDurationHr = base.Columns["fldScheduleDurationHr"];
                this.columnfldScheduleDurationMin = base.Columns["fldScheduleDurationMin"];
                this.columnfldIPAddress = base.Columns["fldIPAddress"];
                this.columnfldEmpPopupEstimate = base.Columns["fldEmpPopupEstimate"];
                this.columnfldScheduleMultiple = base.Columns["fldScheduleMultiple"];
                this.columnfldNotesTimeCard = base.Columns["fldNotesTimeCard"];
                this.columnfldBillingReports = base.Columns["fldBillingReports"];
                this.columnfldStaffNumber = base.Columns["fldStaffNumber"];
                this.columnfldTimeCardInsertLongWorkCodeDescription = base.Columns["fldTimeCardInsertLongWorkCodeDescription"];
                this.columnfldContactReports = base.Columns["fldContactReports"];
                this.columnfldActivityListManager = base.Columns["fldActivityListManager"];
                this.columnfldQBListID = base.Columns["fldQBListID"];
                this.columnfldQBEditSequence = base.Columns["fldQBEditSequence"];
                this.columnfldQBDirty = base.Columns["fldQBDirty"];
                this.columnfldSubContractor = base.Columns["fldSubContractor"];
                this.columnfldQBErrorDescription = base.Columns["fldQBErrorDescription"];
                this.columnfldPreferredLocation = base.Columns["fldPreferredLocation"];
                this.columnfldBeginningBalance = base.Columns["fldBeginningBalance"];
                this.columnfldScheduleReports = base.Columns["fldScheduleReports"];
                this.columnfldAllowProjectToTC = base.Columns["fldAllowProjectToTC"];
                this.columnfldAllowStatusToTC = base.Columns["fldAllowStatusToTC"];
                this.columnfldAudit = base.Columns["fldAudit"];
                this.columnfldPortalUserID = base.Columns["fldPortalUserID"];
                this.columnfldDefaultToDoWorkCodeID = base.Columns["fldDefaultToDoWorkCodeID"];
                this.columnfldDefaultCallWorkCodeID = base.Columns["fldDefaultCallWorkCodeID"];
                this.columnfldDefaultApptWorkCodeID = base.Columns["fldDefaultApptWorkCodeID"];
                this.columnfldTimeCardSummaryListShowStatus = base.Columns["fldTimeCardSummaryListShowStatus"];
                this.columnfldContactFinancialInfo = base.Columns["fldContactFinancialInfo"];
                this.columnfldDocumentReviewManager = base.Columns["fldDocumentReviewManager"];
                this.columnfldAllowReviewToTC = base.Columns["fldAllowReviewToTC"];
                this.columnfldEmpPopupReview = base.Columns["fldEmpPopupReview"];
                this.columnSSMA_TimeStamp = base.Columns["SSMA_TimeStamp"];
                this.columnfldDisplayBalloonsForNewEvents = base.Columns["fldDisplayBalloonsForNewEvents"];
                this.columnfldOutlookSyncContacts = base.Columns["fldOutlookSyncContacts"];
                this.columnfldOutlookSyncCalls = base.Columns["fldOutlookSyncCalls"];
                this.columnfldOutlookSyncToDos = base.Columns["fldOutlookSyncToDos"];
                this.columnfldOutlookSyncSchedule = base.Columns["fldOutlookSyncSchedule"];
                this.columnfldOutlookSyncContactsAccountManager = base.Columns["fldOutlookSyncContactsAccountManager"];
                this.columnfldOutlookSyncScheduleCompleted = base.Columns["fldOutlookSyncScheduleCompleted"];
                this.columnfldOutlookSyncCallsCompleted = base.Columns["fldOutlookSyncCallsCompleted"];
                this.columnfldOutlookSyncToDosCompleted = base.Columns["fldOutlookSyncToDosCompleted"];
                this.columnfldOutlookSyncEmail = base.Columns["fldOutlookSyncEmail"];
                this.columnfldOutlookSyncAutoEnabled = base.Columns["fldOutlookSyncAutoEnabled"];
                this.columnfldOutlookSyncInterval = base.Columns["fldOutlookSyncInterval"];
                this.columnfldOutlookSyncTo = base.Columns["fldOutlookSyncTo"];
                this.columnfldOutlookSyncFrom = base.Columns["fldOutlookSyncFrom"];
                this.columnfldOutlookSyncCategories = base.Columns["fldOutlookSyncCategories"];
                this.columnfldComputerName = base.Columns["fldComputerName"];
                this.columnfldQBPayrollItem = base.Columns["fldQBPayrollItem"];
                this.columnfldIsSalary = base.Columns["fldIsSalary"];
                this.columnfldAlwaysConnectToQuickBooks = base.Columns["fldAlwaysConnectToQuickBooks"];
                this.columnfldOwner = base.Columns["fldOwner"];
                this.columnfldOfficer = base.Columns["fldOfficer"];
                this.columnfldStatutory = base.Columns["fldStatutory"];
                this.columnfldAddinLoggedOn = base.Columns["fldAddinLoggedOn"];
            }
        }
    }
}
#pragma warning restore 1591
