namespace Event_Manager {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class tblEmployeesDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListExpandCombosColumn {
                get {
                    return this.columnfldTimeCardSummaryListExpandCombos;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeWCDefaultIDColumn {
                get {
                    return this.columnfldEmployeeWCDefaultID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListPopulateTimeColumn {
                get {
                    return this.columnfldTimeCardSummaryListPopulateTime;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowDateColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowRateColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowRate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPalmPilotAccountManagerFlagColumn {
                get {
                    return this.columnfldPalmPilotAccountManagerFlag;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldLoginAutomaticallyColumn {
                get {
                    return this.columnfldLoginAutomatically;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldMiddleInitialColumn {
                get {
                    return this.columnfldMiddleInitial;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactAddColumn {
                get {
                    return this.columnfldContactAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactEditColumn {
                get {
                    return this.columnfldContactEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactDelColumn {
                get {
                    return this.columnfldContactDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAltAddColumn {
                get {
                    return this.columnfldAltAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAltEditColumn {
                get {
                    return this.columnfldAltEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAltDelColumn {
                get {
                    return this.columnfldAltDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPersonalAddColumn {
                get {
                    return this.columnfldPersonalAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPersonalEditColumn {
                get {
                    return this.columnfldPersonalEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPersonalDelColumn {
                get {
                    return this.columnfldPersonalDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldLinkAddColumn {
                get {
                    return this.columnfldLinkAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldLinkDelColumn {
                get {
                    return this.columnfldLinkDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldNotesAddColumn {
                get {
                    return this.columnfldNotesAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldNotesEditColumn {
                get {
                    return this.columnfldNotesEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldNotesDelColumn {
                get {
                    return this.columnfldNotesDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosAddColumn {
                get {
                    return this.columnfldToDosAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosEditColumn {
                get {
                    return this.columnfldToDosEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosDelColumn {
                get {
                    return this.columnfldToDosDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsAddColumn {
                get {
                    return this.columnfldCallsAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsEditColumn {
                get {
                    return this.columnfldCallsEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsDelColumn {
                get {
                    return this.columnfldCallsDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleAddColumn {
                get {
                    return this.columnfldScheduleAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleEditColumn {
                get {
                    return this.columnfldScheduleEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleDelColumn {
                get {
                    return this.columnfldScheduleDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectAddColumn {
                get {
                    return this.columnfldProjectAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectEditColumn {
                get {
                    return this.columnfldProjectEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectDelColumn {
                get {
                    return this.columnfldProjectDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsAddColumn {
                get {
                    return this.columnfldRecordsAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsEditColumn {
                get {
                    return this.columnfldRecordsEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsDelColumn {
                get {
                    return this.columnfldRecordsDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowAddColumn {
                get {
                    return this.columnfldAllowAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowEditColumn {
                get {
                    return this.columnfldAllowEdit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowDelColumn {
                get {
                    return this.columnfldAllowDel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactClientServicesColumn {
                get {
                    return this.columnfldContactClientServices;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldNotesHistoryColumn {
                get {
                    return this.columnfldNotesHistory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosTransferColumn {
                get {
                    return this.columnfldToDosTransfer;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosTimeCardColumn {
                get {
                    return this.columnfldToDosTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldToDosHistoryColumn {
                get {
                    return this.columnfldToDosHistory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsTransferColumn {
                get {
                    return this.columnfldCallsTransfer;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsTimeCardColumn {
                get {
                    return this.columnfldCallsTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCallsHistoryColumn {
                get {
                    return this.columnfldCallsHistory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleTransferColumn {
                get {
                    return this.columnfldScheduleTransfer;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleTimeCardColumn {
                get {
                    return this.columnfldScheduleTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleHistoryColumn {
                get {
                    return this.columnfldScheduleHistory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectPostStatusColumn {
                get {
                    return this.columnfldProjectPostStatus;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectTimeCardColumn {
                get {
                    return this.columnfldProjectTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectStatusHistoryColumn {
                get {
                    return this.columnfldProjectStatusHistory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectManageColumn {
                get {
                    return this.columnfldProjectManage;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectReportsColumn {
                get {
                    return this.columnfldProjectReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectDeliveryColumn {
                get {
                    return this.columnfldProjectDelivery;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectListColumn {
                get {
                    return this.columnfldProjectList;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectEstimateProcessingColumn {
                get {
                    return this.columnfldProjectEstimateProcessing;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBillingWIPColumn {
                get {
                    return this.columnfldBillingWIP;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBillingInvoicingColumn {
                get {
                    return this.columnfldBillingInvoicing;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBillingReceivablesColumn {
                get {
                    return this.columnfldBillingReceivables;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsBoxColumn {
                get {
                    return this.columnfldRecordsBox;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsManageColumn {
                get {
                    return this.columnfldRecordsManage;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsReportsColumn {
                get {
                    return this.columnfldRecordsReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCompanyIDColumn {
                get {
                    return this.columnfldCompanyID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSuperAdminColumn {
                get {
                    return this.columnfldSuperAdmin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSuperUserColumn {
                get {
                    return this.columnfldSuperUser;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentCreateColumn {
                get {
                    return this.columnfldDocumentCreate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentDeleteColumn {
                get {
                    return this.columnfldDocumentDelete;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentDetailsColumn {
                get {
                    return this.columnfldDocumentDetails;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentAddColumn {
                get {
                    return this.columnfldDocumentAdd;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentCopyFileColumn {
                get {
                    return this.columnfldDocumentCopyFile;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentReportsColumn {
                get {
                    return this.columnfldDocumentReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FullNameColumn {
                get {
                    return this.columnFullName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LastFirstNameColumn {
                get {
                    return this.columnLastFirstName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FirstInitialLastNameColumn {
                get {
                    return this.columnFirstInitialLastName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeSheetPrintIntervalColumn {
                get {
                    return this.columnfldTimeSheetPrintInterval;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeSheetPrintGroupByProjectsColumn {
                get {
                    return this.columnfldTimeSheetPrintGroupByProjects;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeSheetPrintSubTotalsByDateColumn {
                get {
                    return this.columnfldTimeSheetPrintSubTotalsByDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentEmailColumn {
                get {
                    return this.columnfldDocumentEmail;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentTimeCardColumn {
                get {
                    return this.columnfldDocumentTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentPostStatusColumn {
                get {
                    return this.columnfldDocumentPostStatus;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentManagerColumn {
                get {
                    return this.columnfldDocumentManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeBurdenColumn {
                get {
                    return this.columnfldEmployeeBurden;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldShowTipsColumn {
                get {
                    return this.columnfldShowTips;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleTypeIDColumn {
                get {
                    return this.columnfldScheduleTypeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldImagerWidthColumn {
                get {
                    return this.columnfldImagerWidth;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldImagerHeightColumn {
                get {
                    return this.columnfldImagerHeight;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldImagerShowToolbarColumn {
                get {
                    return this.columnfldImagerShowToolbar;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldImagerAutoSizeColumn {
                get {
                    return this.columnfldImagerAutoSize;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleDurationHrColumn {
                get {
                    return this.columnfldScheduleDurationHr;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleDurationMinColumn {
                get {
                    return this.columnfldScheduleDurationMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldIPAddressColumn {
                get {
                    return this.columnfldIPAddress;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupEstimateColumn {
                get {
                    return this.columnfldEmpPopupEstimate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleMultipleColumn {
                get {
                    return this.columnfldScheduleMultiple;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldNotesTimeCardColumn {
                get {
                    return this.columnfldNotesTimeCard;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBillingReportsColumn {
                get {
                    return this.columnfldBillingReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldStaffNumberColumn {
                get {
                    return this.columnfldStaffNumber;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardInsertLongWorkCodeDescriptionColumn {
                get {
                    return this.columnfldTimeCardInsertLongWorkCodeDescription;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactReportsColumn {
                get {
                    return this.columnfldContactReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldActivityListManagerColumn {
                get {
                    return this.columnfldActivityListManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldQBListIDColumn {
                get {
                    return this.columnfldQBListID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldQBEditSequenceColumn {
                get {
                    return this.columnfldQBEditSequence;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldQBDirtyColumn {
                get {
                    return this.columnfldQBDirty;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSubContractorColumn {
                get {
                    return this.columnfldSubContractor;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldQBErrorDescriptionColumn {
                get {
                    return this.columnfldQBErrorDescription;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPreferredLocationColumn {
                get {
                    return this.columnfldPreferredLocation;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBeginningBalanceColumn {
                get {
                    return this.columnfldBeginningBalance;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldScheduleReportsColumn {
                get {
                    return this.columnfldScheduleReports;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowProjectToTCColumn {
                get {
                    return this.columnfldAllowProjectToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowStatusToTCColumn {
                get {
                    return this.columnfldAllowStatusToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAuditColumn {
                get {
                    return this.columnfldAudit;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPortalUserIDColumn {
                get {
                    return this.columnfldPortalUserID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDefaultToDoWorkCodeIDColumn {
                get {
                    return this.columnfldDefaultToDoWorkCodeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDefaultCallWorkCodeIDColumn {
                get {
                    return this.columnfldDefaultCallWorkCodeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDefaultApptWorkCodeIDColumn {
                get {
                    return this.columnfldDefaultApptWorkCodeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowStatusColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowStatus;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldContactFinancialInfoColumn {
                get {
                    return this.columnfldContactFinancialInfo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDocumentReviewManagerColumn {
                get {
                    return this.columnfldDocumentReviewManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowReviewToTCColumn {
                get {
                    return this.columnfldAllowReviewToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupReviewColumn {
                get {
                    return this.columnfldEmpPopupReview;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SSMA_TimeStampColumn {
                get {
                    return this.columnSSMA_TimeStamp;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDisplayBalloonsForNewEventsColumn {
                get {
                    return this.columnfldDisplayBalloonsForNewEvents;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncContactsColumn {
                get {
                    return this.columnfldOutlookSyncContacts;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncCallsColumn {
                get {
                    return this.columnfldOutlookSyncCalls;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncToDosColumn {
                get {
                    return this.columnfldOutlookSyncToDos;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncScheduleColumn {
                get {
                    return this.columnfldOutlookSyncSchedule;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncContactsAccountManagerColumn {
                get {
                    return this.columnfldOutlookSyncContactsAccountManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncScheduleCompletedColumn {
                get {
                    return this.columnfldOutlookSyncScheduleCompleted;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncCallsCompletedColumn {
                get {
                    return this.columnfldOutlookSyncCallsCompleted;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncToDosCompletedColumn {
                get {
                    return this.columnfldOutlookSyncToDosCompleted;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncEmailColumn {
                get {
                    return this.columnfldOutlookSyncEmail;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncAutoEnabledColumn {
                get {
                    return this.columnfldOutlookSyncAutoEnabled;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncIntervalColumn {
                get {
                    return this.columnfldOutlookSyncInterval;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncToColumn {
                get {
                    return this.columnfldOutlookSyncTo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncFromColumn {
                get {
                    return this.columnfldOutlookSyncFrom;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOutlookSyncCategoriesColumn {
                get {
                    return this.columnfldOutlookSyncCategories;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldComputerNameColumn {
                get {
                    return this.columnfldComputerName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldQBPayrollItemColumn {
                get {
                    return this.columnfldQBPayrollItem;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldIsSalaryColumn {
                get {
                    return this.columnfldIsSalary;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAlwaysConnectToQuickBooksColumn {
                get {
                    return this.columnfldAlwaysConnectToQuickBooks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOwnerColumn {
                get {
                    return this.columnfldOwner;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldOfficerColumn {
                get {
                    return this.columnfldOfficer;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldStatutoryColumn {
                get {
                    return this.columnfldStatutory;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAddinLoggedOnColumn {
                get {
                    return this.columnfldAddinLoggedOn;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public tblEmployeesRow this[int index] {
                get {
                    return ((tblEmployeesRow)(this.Rows[index]));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddtblEmployeesRow(tblEmployeesRow row) {
                this.Rows.Add(row);
            }
        }
    }
}

#pragma warning restore 1591
