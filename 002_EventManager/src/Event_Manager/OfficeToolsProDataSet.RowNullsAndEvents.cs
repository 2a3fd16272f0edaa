namespace Event_Manager {
    public partial class OfficeToolsProDataSet : System.Data.DataSet {
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class tblEmployeesRow : System.Data.DataRow {
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLastFirstNameNull() {
                this[this.tabletblEmployees.LastFirstNameColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFirstInitialLastNameNull() {
                return this.IsNull(this.tabletblEmployees.FirstInitialLastNameColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFirstInitialLastNameNull() {
                this[this.tabletblEmployees.FirstInitialLastNameColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeSheetPrintIntervalNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeSheetPrintIntervalColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeSheetPrintIntervalNull() {
                this[this.tabletblEmployees.fldTimeSheetPrintIntervalColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeSheetPrintGroupByProjectsNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeSheetPrintGroupByProjectsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeSheetPrintGroupByProjectsNull() {
                this[this.tabletblEmployees.fldTimeSheetPrintGroupByProjectsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeSheetPrintSubTotalsByDateNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeSheetPrintSubTotalsByDateColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeSheetPrintSubTotalsByDateNull() {
                this[this.tabletblEmployees.fldTimeSheetPrintSubTotalsByDateColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentEmailNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentEmailColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentEmailNull() {
                this[this.tabletblEmployees.fldDocumentEmailColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentTimeCardColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentTimeCardNull() {
                this[this.tabletblEmployees.fldDocumentTimeCardColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentPostStatusNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentPostStatusColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentPostStatusNull() {
                this[this.tabletblEmployees.fldDocumentPostStatusColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentManagerNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentManagerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentManagerNull() {
                this[this.tabletblEmployees.fldDocumentManagerColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldEmployeeBurdenNull() {
                return this.IsNull(this.tabletblEmployees.fldEmployeeBurdenColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldEmployeeBurdenNull() {
                this[this.tabletblEmployees.fldEmployeeBurdenColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldShowTipsNull() {
                return this.IsNull(this.tabletblEmployees.fldShowTipsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldShowTipsNull() {
                this[this.tabletblEmployees.fldShowTipsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleTypeIDNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleTypeIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleTypeIDNull() {
                this[this.tabletblEmployees.fldScheduleTypeIDColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldImagerWidthNull() {
                return this.IsNull(this.tabletblEmployees.fldImagerWidthColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldImagerWidthNull() {
                this[this.tabletblEmployees.fldImagerWidthColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldImagerHeightNull() {
                return this.IsNull(this.tabletblEmployees.fldImagerHeightColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldImagerHeightNull() {
                this[this.tabletblEmployees.fldImagerHeightColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldImagerShowToolbarNull() {
                return this.IsNull(this.tabletblEmployees.fldImagerShowToolbarColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldImagerShowToolbarNull() {
                this[this.tabletblEmployees.fldImagerShowToolbarColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldImagerAutoSizeNull() {
                return this.IsNull(this.tabletblEmployees.fldImagerAutoSizeColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldImagerAutoSizeNull() {
                this[this.tabletblEmployees.fldImagerAutoSizeColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleDurationHrNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleDurationHrColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleDurationHrNull() {
                this[this.tabletblEmployees.fldScheduleDurationHrColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleDurationMinNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleDurationMinColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleDurationMinNull() {
                this[this.tabletblEmployees.fldScheduleDurationMinColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldIPAddressNull() {
                return this.IsNull(this.tabletblEmployees.fldIPAddressColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldIPAddressNull() {
                this[this.tabletblEmployees.fldIPAddressColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldEmpPopupEstimateNull() {
                return this.IsNull(this.tabletblEmployees.fldEmpPopupEstimateColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldEmpPopupEstimateNull() {
                this[this.tabletblEmployees.fldEmpPopupEstimateColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleMultipleNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleMultipleColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleMultipleNull() {
                this[this.tabletblEmployees.fldScheduleMultipleColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldNotesTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldNotesTimeCardColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldNotesTimeCardNull() {
                this[this.tabletblEmployees.fldNotesTimeCardColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldBillingReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldBillingReportsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldBillingReportsNull() {
                this[this.tabletblEmployees.fldBillingReportsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldStaffNumberNull() {
                return this.IsNull(this.tabletblEmployees.fldStaffNumberColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldStaffNumberNull() {
                this[this.tabletblEmployees.fldStaffNumberColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardInsertLongWorkCodeDescriptionNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardInsertLongWorkCodeDescriptionColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardInsertLongWorkCodeDescriptionNull() {
                this[this.tabletblEmployees.fldTimeCardInsertLongWorkCodeDescriptionColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldContactReportsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactReportsNull() {
                this[this.tabletblEmployees.fldContactReportsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldActivityListManagerNull() {
                return this.IsNull(this.tabletblEmployees.fldActivityListManagerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldActivityListManagerNull() {
                this[this.tabletblEmployees.fldActivityListManagerColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldQBListIDNull() {
                return this.IsNull(this.tabletblEmployees.fldQBListIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldQBListIDNull() {
                this[this.tabletblEmployees.fldQBListIDColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldQBEditSequenceNull() {
                return this.IsNull(this.tabletblEmployees.fldQBEditSequenceColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldQBEditSequenceNull() {
                this[this.tabletblEmployees.fldQBEditSequenceColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldQBDirtyNull() {
                return this.IsNull(this.tabletblEmployees.fldQBDirtyColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldQBDirtyNull() {
                this[this.tabletblEmployees.fldQBDirtyColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldSubContractorNull() {
                return this.IsNull(this.tabletblEmployees.fldSubContractorColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldSubContractorNull() {
                this[this.tabletblEmployees.fldSubContractorColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldQBErrorDescriptionNull() {
                return this.IsNull(this.tabletblEmployees.fldQBErrorDescriptionColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldQBErrorDescriptionNull() {
                this[this.tabletblEmployees.fldQBErrorDescriptionColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPreferredLocationNull() {
                return this.IsNull(this.tabletblEmployees.fldPreferredLocationColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPreferredLocationNull() {
                this[this.tabletblEmployees.fldPreferredLocationColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldBeginningBalanceNull() {
                return this.IsNull(this.tabletblEmployees.fldBeginningBalanceColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldBeginningBalanceNull() {
                this[this.tabletblEmployees.fldBeginningBalanceColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleReportsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleReportsNull() {
                this[this.tabletblEmployees.fldScheduleReportsColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowProjectToTCNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowProjectToTCColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowProjectToTCNull() {
                this[this.tabletblEmployees.fldAllowProjectToTCColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowStatusToTCNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowStatusToTCColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowStatusToTCNull() {
                this[this.tabletblEmployees.fldAllowStatusToTCColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAuditNull() {
                return this.IsNull(this.tabletblEmployees.fldAuditColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAuditNull() {
                this[this.tabletblEmployees.fldAuditColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPortalUserIDNull() {
                return this.IsNull(this.tabletblEmployees.fldPortalUserIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPortalUserIDNull() {
                this[this.tabletblEmployees.fldPortalUserIDColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDefaultToDoWorkCodeIDNull() {
                return this.IsNull(this.tabletblEmployees.fldDefaultToDoWorkCodeIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDefaultToDoWorkCodeIDNull() {
                this[this.tabletblEmployees.fldDefaultToDoWorkCodeIDColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDefaultCallWorkCodeIDNull() {
                return this.IsNull(this.tabletblEmployees.fldDefaultCallWorkCodeIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDefaultCallWorkCodeIDNull() {
                this[this.tabletblEmployees.fldDefaultCallWorkCodeIDColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDefaultApptWorkCodeIDNull() {
                return this.IsNull(this.tabletblEmployees.fldDefaultApptWorkCodeIDColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDefaultApptWorkCodeIDNull() {
                this[this.tabletblEmployees.fldDefaultApptWorkCodeIDColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListShowStatusNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListShowStatusColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListShowStatusNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListShowStatusColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactFinancialInfoNull() {
                return this.IsNull(this.tabletblEmployees.fldContactFinancialInfoColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactFinancialInfoNull() {
                this[this.tabletblEmployees.fldContactFinancialInfoColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentReviewManagerNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentReviewManagerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentReviewManagerNull() {
                this[this.tabletblEmployees.fldDocumentReviewManagerColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowReviewToTCNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowReviewToTCColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowReviewToTCNull() {
                this[this.tabletblEmployees.fldAllowReviewToTCColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldEmpPopupReviewNull() {
                return this.IsNull(this.tabletblEmployees.fldEmpPopupReviewColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldEmpPopupReviewNull() {
                this[this.tabletblEmployees.fldEmpPopupReviewColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSSMA_TimeStampNull() {
                return this.IsNull(this.tabletblEmployees.SSMA_TimeStampColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSSMA_TimeStampNull() {
                this[this.tabletblEmployees.SSMA_TimeStampColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDisplayBalloonsForNewEventsNull() {
                return this.IsNull(this.tabletblEmployees.fldDisplayBalloonsForNewEventsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDisplayBalloonsForNewEventsNull() {
                this[this.tabletblEmployees.fldDisplayBalloonsForNewEventsColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncContactsNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncContactsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncContactsNull() {
                this[this.tabletblEmployees.fldOutlookSyncContactsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncCallsNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncCallsColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncCallsNull() {
                this[this.tabletblEmployees.fldOutlookSyncCallsColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncToDosNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncToDosColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncToDosNull() {
                this[this.tabletblEmployees.fldOutlookSyncToDosColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncScheduleNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncScheduleColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncScheduleNull() {
                this[this.tabletblEmployees.fldOutlookSyncScheduleColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncContactsAccountManagerNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncContactsAccountManagerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncContactsAccountManagerNull() {
                this[this.tabletblEmployees.fldOutlookSyncContactsAccountManagerColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncScheduleCompletedNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncScheduleCompletedColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncScheduleCompletedNull() {
                this[this.tabletblEmployees.fldOutlookSyncScheduleCompletedColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncCallsCompletedNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncCallsCompletedColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncCallsCompletedNull() {
                this[this.tabletblEmployees.fldOutlookSyncCallsCompletedColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncToDosCompletedNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncToDosCompletedColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncToDosCompletedNull() {
                this[this.tabletblEmployees.fldOutlookSyncToDosCompletedColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncEmailNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncEmailColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncEmailNull() {
                this[this.tabletblEmployees.fldOutlookSyncEmailColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncAutoEnabledNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncAutoEnabledColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncAutoEnabledNull() {
                this[this.tabletblEmployees.fldOutlookSyncAutoEnabledColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncIntervalNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncIntervalColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncIntervalNull() {
                this[this.tabletblEmployees.fldOutlookSyncIntervalColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncToNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncToColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncToNull() {
                this[this.tabletblEmployees.fldOutlookSyncToColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncFromNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncFromColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncFromNull() {
                this[this.tabletblEmployees.fldOutlookSyncFromColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOutlookSyncCategoriesNull() {
                return this.IsNull(this.tabletblEmployees.fldOutlookSyncCategoriesColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOutlookSyncCategoriesNull() {
                this[this.tabletblEmployees.fldOutlookSyncCategoriesColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldComputerNameNull() {
                return this.IsNull(this.tabletblEmployees.fldComputerNameColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldComputerNameNull() {
                this[this.tabletblEmployees.fldComputerNameColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldQBPayrollItemNull() {
                return this.IsNull(this.tabletblEmployees.fldQBPayrollItemColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldQBPayrollItemNull() {
                this[this.tabletblEmployees.fldQBPayrollItemColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldIsSalaryNull() {
                return this.IsNull(this.tabletblEmployees.fldIsSalaryColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldIsSalaryNull() {
                this[this.tabletblEmployees.fldIsSalaryColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAlwaysConnectToQuickBooksNull() {
                return this.IsNull(this.tabletblEmployees.fldAlwaysConnectToQuickBooksColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAlwaysConnectToQuickBooksNull() {
                this[this.tabletblEmployees.fldAlwaysConnectToQuickBooksColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOwnerNull() {
                return this.IsNull(this.tabletblEmployees.fldOwnerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOwnerNull() {
                this[this.tabletblEmployees.fldOwnerColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldOfficerNull() {
                return this.IsNull(this.tabletblEmployees.fldOfficerColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldOfficerNull() {
                this[this.tabletblEmployees.fldOfficerColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldStatutoryNull() {
                return this.IsNull(this.tabletblEmployees.fldStatutoryColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldStatutoryNull() {
                this[this.tabletblEmployees.fldStatutoryColumn] = System.Convert.DBNull;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAddinLoggedOnNull() {
                return this.IsNull(this.tabletblEmployees.fldAddinLoggedOnColumn);
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAddinLoggedOnNull() {
                this[this.tabletblEmployees.fldAddinLoggedOnColumn] = System.Convert.DBNull;
            }
        }
        
        /// <summary>
        ///Row event argument class
        ///</summary>
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class tblCurrentEventsRowChangeEvent : System.EventArgs {
            
            private tblCurrentEventsRow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public tblCurrentEventsRowChangeEvent(tblCurrentEventsRow row, System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OfficeToolsProDataSet.tblCurrentEventsRow Row {
                get {
                    return this.eventRow;
                }
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }
        
        /// <summary>
        ///Row event argument class
        ///</summary>
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class tblEmployeesRowChangeEvent : System.EventArgs {
            
            private tblEmployeesRow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public tblEmployeesRowChangeEvent(tblEmployeesRow row, System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OfficeToolsProDataSet.tblEmployeesRow Row {
                get {
                    return this.eventRow;
                }
            }
            
            [System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        public delegate void tblCurrentEventsRowChangeEventHandler(object sender, tblCurrentEventsRowChangeEvent e);

        public delegate void tblEmployeesRowChangeEventHandler(object sender, tblEmployeesRowChangeEvent e);
    }
}
