namespace Event_Manager {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class tblEmployeesRow : global::System.Data.DataRow {
            private tblEmployeesDataTable tabletblEmployees;
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldPalmPilotAccountManagerFlag {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldPalmPilotAccountManagerFlagColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldPalmPilotAccountManagerFlag\' in table \'tblEmployees" +
                                "\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldPalmPilotAccountManagerFlagColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldLoginAutomatically {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldLoginAutomaticallyColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldLoginAutomatically\' in table \'tblEmployees\' is DBNull." +
                                "", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldLoginAutomaticallyColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string fldMiddleInitial {
                get {
                    try {
                        return ((string)(this[this.tabletblEmployees.fldMiddleInitialColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldMiddleInitial\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldMiddleInitialColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldContactAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldContactAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldContactAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldContactAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldContactEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldContactEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldContactEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldContactEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldContactDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldContactDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldContactDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldContactDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAltAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAltAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAltAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAltAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAltEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAltEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAltEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAltEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAltDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAltDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAltDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAltDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldPersonalAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldPersonalAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldPersonalAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldPersonalAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldPersonalEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldPersonalEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldPersonalEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldPersonalEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldPersonalDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldPersonalDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldPersonalDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldPersonalDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldLinkAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldLinkAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldLinkAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldLinkAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldLinkDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldLinkDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldLinkDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldLinkDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldNotesAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldNotesAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldNotesAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldNotesAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldNotesEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldNotesEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldNotesEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldNotesEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldNotesDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldNotesDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldNotesDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldNotesDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAllowAdd {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAllowAddColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAllowAdd\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAllowAddColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAllowEdit {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAllowEditColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAllowEdit\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAllowEditColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldAllowDel {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldAllowDelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldAllowDel\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldAllowDelColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldContactClientServices {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldContactClientServicesColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldContactClientServices\' in table \'tblEmployees\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldContactClientServicesColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldNotesHistory {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldNotesHistoryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldNotesHistory\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldNotesHistoryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosTransfer {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosTransferColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosTransfer\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosTransferColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosTimeCard {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosTimeCardColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosTimeCard\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosTimeCardColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldToDosHistory {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldToDosHistoryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldToDosHistory\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldToDosHistoryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsTransfer {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsTransferColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsTransfer\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsTransferColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsTimeCard {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsTimeCardColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsTimeCard\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsTimeCardColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldCallsHistory {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldCallsHistoryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCallsHistory\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCallsHistoryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleTransfer {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleTransferColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleTransfer\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleTransferColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleTimeCard {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleTimeCardColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleTimeCard\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleTimeCardColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldScheduleHistory {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldScheduleHistoryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldScheduleHistory\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldScheduleHistoryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectPostStatus {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectPostStatusColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectPostStatus\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectPostStatusColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectTimeCard {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectTimeCardColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectTimeCard\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectTimeCardColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectStatusHistory {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectStatusHistoryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectStatusHistory\' in table \'tblEmployees\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectStatusHistoryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectManage {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectManageColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectManage\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectManageColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectReports {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectReportsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectReports\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectReportsColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectDelivery {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectDeliveryColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectDelivery\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectDeliveryColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectList {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectListColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectList\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectListColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldProjectEstimateProcessing {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldProjectEstimateProcessingColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldProjectEstimateProcessing\' in table \'tblEmployees\' is" +
                                " DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldProjectEstimateProcessingColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldBillingWIP {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldBillingWIPColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldBillingWIP\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldBillingWIPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldBillingInvoicing {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldBillingInvoicingColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldBillingInvoicing\' in table \'tblEmployees\' is DBNull." +
                                "", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldBillingInvoicingColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldBillingReceivables {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldBillingReceivablesColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldBillingReceivables\' in table \'tblEmployees\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldBillingReceivablesColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsBox {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsBoxColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsBox\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsBoxColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsManage {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsManageColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsManage\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsManageColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldRecordsReports {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldRecordsReportsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldRecordsReports\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldRecordsReportsColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int fldCompanyID {
                get {
                    try {
                        return ((int)(this[this.tabletblEmployees.fldCompanyIDColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldCompanyID\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldCompanyIDColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool fldSuperAdmin {
                get {
                    try {
                        return ((bool)(this[this.tabletblEmployees.fldSuperAdminColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'fldSuperAdmin\' in table \'tblEmployees\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tabletblEmployees.fldSuperAdminColumn] = value;
                }
            }
        }
    }
}

#pragma warning restore 1591
