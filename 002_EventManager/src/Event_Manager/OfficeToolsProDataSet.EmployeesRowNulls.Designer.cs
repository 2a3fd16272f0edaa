namespace Event_Manager {
    using System;


    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {
        public partial class tblEmployeesRow : global::System.Data.DataRow {

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldSignatureGraphicNull() {
                return this.IsNull(this.tabletblEmployees.fldSignatureGraphicColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldSignatureGraphicNull() {
                this[this.tabletblEmployees.fldSignatureGraphicColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldSignatureTextNull() {
                return this.IsNull(this.tabletblEmployees.fldSignatureTextColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldSignatureTextNull() {
                this[this.tabletblEmployees.fldSignatureTextColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDefaultTabNull() {
                return this.IsNull(this.tabletblEmployees.fldDefaultTabColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDefaultTabNull() {
                this[this.tabletblEmployees.fldDefaultTabColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldStorageInitialLocationNull() {
                return this.IsNull(this.tabletblEmployees.fldStorageInitialLocationColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldStorageInitialLocationNull() {
                this[this.tabletblEmployees.fldStorageInitialLocationColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListExpandNotesNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListExpandNotesColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListExpandNotesNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListExpandNotesColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListExpandCombosNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListExpandCombosColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListExpandCombosNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListExpandCombosColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldEmployeeWCDefaultIDNull() {
                return this.IsNull(this.tabletblEmployees.fldEmployeeWCDefaultIDColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldEmployeeWCDefaultIDNull() {
                this[this.tabletblEmployees.fldEmployeeWCDefaultIDColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListPopulateTimeNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListPopulateTimeColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListPopulateTimeNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListPopulateTimeColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListShowDateNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListShowDateColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListShowDateNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListShowDateColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldTimeCardSummaryListShowRateNull() {
                return this.IsNull(this.tabletblEmployees.fldTimeCardSummaryListShowRateColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldTimeCardSummaryListShowRateNull() {
                this[this.tabletblEmployees.fldTimeCardSummaryListShowRateColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPalmPilotAccountManagerFlagNull() {
                return this.IsNull(this.tabletblEmployees.fldPalmPilotAccountManagerFlagColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPalmPilotAccountManagerFlagNull() {
                this[this.tabletblEmployees.fldPalmPilotAccountManagerFlagColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldLoginAutomaticallyNull() {
                return this.IsNull(this.tabletblEmployees.fldLoginAutomaticallyColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldLoginAutomaticallyNull() {
                this[this.tabletblEmployees.fldLoginAutomaticallyColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldMiddleInitialNull() {
                return this.IsNull(this.tabletblEmployees.fldMiddleInitialColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldMiddleInitialNull() {
                this[this.tabletblEmployees.fldMiddleInitialColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactAddNull() {
                return this.IsNull(this.tabletblEmployees.fldContactAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactAddNull() {
                this[this.tabletblEmployees.fldContactAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactEditNull() {
                return this.IsNull(this.tabletblEmployees.fldContactEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactEditNull() {
                this[this.tabletblEmployees.fldContactEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactDelNull() {
                return this.IsNull(this.tabletblEmployees.fldContactDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactDelNull() {
                this[this.tabletblEmployees.fldContactDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAltAddNull() {
                return this.IsNull(this.tabletblEmployees.fldAltAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAltAddNull() {
                this[this.tabletblEmployees.fldAltAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAltEditNull() {
                return this.IsNull(this.tabletblEmployees.fldAltEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAltEditNull() {
                this[this.tabletblEmployees.fldAltEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAltDelNull() {
                return this.IsNull(this.tabletblEmployees.fldAltDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAltDelNull() {
                this[this.tabletblEmployees.fldAltDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPersonalAddNull() {
                return this.IsNull(this.tabletblEmployees.fldPersonalAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPersonalAddNull() {
                this[this.tabletblEmployees.fldPersonalAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPersonalEditNull() {
                return this.IsNull(this.tabletblEmployees.fldPersonalEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPersonalEditNull() {
                this[this.tabletblEmployees.fldPersonalEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldPersonalDelNull() {
                return this.IsNull(this.tabletblEmployees.fldPersonalDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldPersonalDelNull() {
                this[this.tabletblEmployees.fldPersonalDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldLinkAddNull() {
                return this.IsNull(this.tabletblEmployees.fldLinkAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldLinkAddNull() {
                this[this.tabletblEmployees.fldLinkAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldLinkDelNull() {
                return this.IsNull(this.tabletblEmployees.fldLinkDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldLinkDelNull() {
                this[this.tabletblEmployees.fldLinkDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldNotesAddNull() {
                return this.IsNull(this.tabletblEmployees.fldNotesAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldNotesAddNull() {
                this[this.tabletblEmployees.fldNotesAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldNotesEditNull() {
                return this.IsNull(this.tabletblEmployees.fldNotesEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldNotesEditNull() {
                this[this.tabletblEmployees.fldNotesEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldNotesDelNull() {
                return this.IsNull(this.tabletblEmployees.fldNotesDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldNotesDelNull() {
                this[this.tabletblEmployees.fldNotesDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosAddNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosAddNull() {
                this[this.tabletblEmployees.fldToDosAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosEditNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosEditNull() {
                this[this.tabletblEmployees.fldToDosEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosDelNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosDelNull() {
                this[this.tabletblEmployees.fldToDosDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsAddNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsAddNull() {
                this[this.tabletblEmployees.fldCallsAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsEditNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsEditNull() {
                this[this.tabletblEmployees.fldCallsEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsDelNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsDelNull() {
                this[this.tabletblEmployees.fldCallsDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleAddNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleAddNull() {
                this[this.tabletblEmployees.fldScheduleAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleEditNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleEditNull() {
                this[this.tabletblEmployees.fldScheduleEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleDelNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleDelNull() {
                this[this.tabletblEmployees.fldScheduleDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectAddNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectAddNull() {
                this[this.tabletblEmployees.fldProjectAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectEditNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectEditNull() {
                this[this.tabletblEmployees.fldProjectEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectDelNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectDelNull() {
                this[this.tabletblEmployees.fldProjectDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsAddNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsAddNull() {
                this[this.tabletblEmployees.fldRecordsAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsEditNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsEditNull() {
                this[this.tabletblEmployees.fldRecordsEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsDelNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsDelNull() {
                this[this.tabletblEmployees.fldRecordsDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowAddNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowAddNull() {
                this[this.tabletblEmployees.fldAllowAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowEditNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowEditColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowEditNull() {
                this[this.tabletblEmployees.fldAllowEditColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldAllowDelNull() {
                return this.IsNull(this.tabletblEmployees.fldAllowDelColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldAllowDelNull() {
                this[this.tabletblEmployees.fldAllowDelColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldContactClientServicesNull() {
                return this.IsNull(this.tabletblEmployees.fldContactClientServicesColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldContactClientServicesNull() {
                this[this.tabletblEmployees.fldContactClientServicesColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldNotesHistoryNull() {
                return this.IsNull(this.tabletblEmployees.fldNotesHistoryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldNotesHistoryNull() {
                this[this.tabletblEmployees.fldNotesHistoryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosTransferNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosTransferColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosTransferNull() {
                this[this.tabletblEmployees.fldToDosTransferColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosTimeCardColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosTimeCardNull() {
                this[this.tabletblEmployees.fldToDosTimeCardColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldToDosHistoryNull() {
                return this.IsNull(this.tabletblEmployees.fldToDosHistoryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldToDosHistoryNull() {
                this[this.tabletblEmployees.fldToDosHistoryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsTransferNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsTransferColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsTransferNull() {
                this[this.tabletblEmployees.fldCallsTransferColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsTimeCardColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsTimeCardNull() {
                this[this.tabletblEmployees.fldCallsTimeCardColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCallsHistoryNull() {
                return this.IsNull(this.tabletblEmployees.fldCallsHistoryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCallsHistoryNull() {
                this[this.tabletblEmployees.fldCallsHistoryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleTransferNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleTransferColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleTransferNull() {
                this[this.tabletblEmployees.fldScheduleTransferColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleTimeCardColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleTimeCardNull() {
                this[this.tabletblEmployees.fldScheduleTimeCardColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldScheduleHistoryNull() {
                return this.IsNull(this.tabletblEmployees.fldScheduleHistoryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldScheduleHistoryNull() {
                this[this.tabletblEmployees.fldScheduleHistoryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectPostStatusNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectPostStatusColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectPostStatusNull() {
                this[this.tabletblEmployees.fldProjectPostStatusColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectTimeCardNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectTimeCardColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectTimeCardNull() {
                this[this.tabletblEmployees.fldProjectTimeCardColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectStatusHistoryNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectStatusHistoryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectStatusHistoryNull() {
                this[this.tabletblEmployees.fldProjectStatusHistoryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectManageNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectManageColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectManageNull() {
                this[this.tabletblEmployees.fldProjectManageColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectReportsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectReportsNull() {
                this[this.tabletblEmployees.fldProjectReportsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectDeliveryNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectDeliveryColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectDeliveryNull() {
                this[this.tabletblEmployees.fldProjectDeliveryColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectListNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectListColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectListNull() {
                this[this.tabletblEmployees.fldProjectListColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldProjectEstimateProcessingNull() {
                return this.IsNull(this.tabletblEmployees.fldProjectEstimateProcessingColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldProjectEstimateProcessingNull() {
                this[this.tabletblEmployees.fldProjectEstimateProcessingColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldBillingWIPNull() {
                return this.IsNull(this.tabletblEmployees.fldBillingWIPColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldBillingWIPNull() {
                this[this.tabletblEmployees.fldBillingWIPColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldBillingInvoicingNull() {
                return this.IsNull(this.tabletblEmployees.fldBillingInvoicingColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldBillingInvoicingNull() {
                this[this.tabletblEmployees.fldBillingInvoicingColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldBillingReceivablesNull() {
                return this.IsNull(this.tabletblEmployees.fldBillingReceivablesColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldBillingReceivablesNull() {
                this[this.tabletblEmployees.fldBillingReceivablesColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsBoxNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsBoxColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsBoxNull() {
                this[this.tabletblEmployees.fldRecordsBoxColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsManageNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsManageColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsManageNull() {
                this[this.tabletblEmployees.fldRecordsManageColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldRecordsReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldRecordsReportsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldRecordsReportsNull() {
                this[this.tabletblEmployees.fldRecordsReportsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldCompanyIDNull() {
                return this.IsNull(this.tabletblEmployees.fldCompanyIDColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldCompanyIDNull() {
                this[this.tabletblEmployees.fldCompanyIDColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldSuperAdminNull() {
                return this.IsNull(this.tabletblEmployees.fldSuperAdminColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldSuperAdminNull() {
                this[this.tabletblEmployees.fldSuperAdminColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldSuperUserNull() {
                return this.IsNull(this.tabletblEmployees.fldSuperUserColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldSuperUserNull() {
                this[this.tabletblEmployees.fldSuperUserColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentCreateNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentCreateColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentCreateNull() {
                this[this.tabletblEmployees.fldDocumentCreateColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentDeleteNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentDeleteColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentDeleteNull() {
                this[this.tabletblEmployees.fldDocumentDeleteColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentDetailsNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentDetailsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentDetailsNull() {
                this[this.tabletblEmployees.fldDocumentDetailsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentAddNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentAddColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentAddNull() {
                this[this.tabletblEmployees.fldDocumentAddColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentCopyFileNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentCopyFileColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentCopyFileNull() {
                this[this.tabletblEmployees.fldDocumentCopyFileColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsfldDocumentReportsNull() {
                return this.IsNull(this.tabletblEmployees.fldDocumentReportsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetfldDocumentReportsNull() {
                this[this.tabletblEmployees.fldDocumentReportsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFullNameNull() {
                return this.IsNull(this.tabletblEmployees.FullNameColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFullNameNull() {
                this[this.tabletblEmployees.FullNameColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLastFirstNameNull() {
                return this.IsNull(this.tabletblEmployees.LastFirstNameColumn);
            }
        }
    }
}
