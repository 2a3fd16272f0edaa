namespace Event_Manager {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {
        public partial class tblCurrentEventsDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new tblCurrentEventsRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(tblCurrentEventsRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.tblCurrentEventsRowChanged != null)) {
                    this.tblCurrentEventsRowChanged(this, new tblCurrentEventsRowChangeEvent(((tblCurrentEventsRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.tblCurrentEventsRowChanging != null)) {
                    this.tblCurrentEventsRowChanging(this, new tblCurrentEventsRowChangeEvent(((tblCurrentEventsRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.tblCurrentEventsRowDeleted != null)) {
                    this.tblCurrentEventsRowDeleted(this, new tblCurrentEventsRowChangeEvent(((tblCurrentEventsRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.tblCurrentEventsRowDeleting != null)) {
                    this.tblCurrentEventsRowDeleting(this, new tblCurrentEventsRowChangeEvent(((tblCurrentEventsRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemovetblCurrentEventsRow(tblCurrentEventsRow row) {
                this.Rows.Remove(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                OfficeToolsProDataSet ds = new OfficeToolsProDataSet();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "tblCurrentEventsDataTable";
                type.Attributes.Add(attribute2);
                type.Particle = sequence;
                global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
                if (xs.Contains(dsSchema.TargetNamespace)) {
                    global::System.IO.MemoryStream s1 = new global::System.IO.MemoryStream();
                    global::System.IO.MemoryStream s2 = new global::System.IO.MemoryStream();
                    try {
                        global::System.Xml.Schema.XmlSchema schema = null;
                        dsSchema.Write(s1);
                        for (global::System.Collections.IEnumerator schemas = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator(); schemas.MoveNext(); ) {
                            schema = ((global::System.Xml.Schema.XmlSchema)(schemas.Current));
                            s2.SetLength(0);
                            schema.Write(s2);
                            if ((s1.Length == s2.Length)) {
                                s1.Position = 0;
                                s2.Position = 0;
                                for (; ((s1.Position != s1.Length) 
                                            && (s1.ReadByte() == s2.ReadByte())); ) {
                                    ;
                                }
                                if ((s1.Position == s1.Length)) {
                                    return type;
                                }
                            }
                        }
                    }
                    finally {
                        if ((s1 != null)) {
                            s1.Close();
                        }
                        if ((s2 != null)) {
                            s2.Close();
                        }
                    }
                }
                xs.Add(dsSchema);
                return type;
            }
        }
        
        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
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
            
            public event tblEmployeesRowChangeEventHandler tblEmployeesRowChanging;
            
            public event tblEmployeesRowChangeEventHandler tblEmployeesRowChanged;
            
            public event tblEmployeesRowChangeEventHandler tblEmployeesRowDeleting;
            
            public event tblEmployeesRowChangeEventHandler tblEmployeesRowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public tblEmployeesDataTable() {
                this.TableName = "tblEmployees";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal tblEmployeesDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected tblEmployeesDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeIDColumn {
                get {
                    return this.columnfldEmployeeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAdminColumn {
                get {
                    return this.columnfldAdmin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldFirstNameColumn {
                get {
                    return this.columnfldFirstName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldLastNameColumn {
                get {
                    return this.columnfldLastName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTitleColumn {
                get {
                    return this.columnfldTitle;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmailAddressColumn {
                get {
                    return this.columnfldEmailAddress;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldHomePhoneColumn {
                get {
                    return this.columnfldHomePhone;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldWorkPhoneColumn {
                get {
                    return this.columnfldWorkPhone;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldMobilePhoneColumn {
                get {
                    return this.columnfldMobilePhone;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldFaxColumn {
                get {
                    return this.columnfldFax;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPagerColumn {
                get {
                    return this.columnfldPager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAddressLine1Column {
                get {
                    return this.columnfldAddressLine1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAddressLine2Column {
                get {
                    return this.columnfldAddressLine2;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCityColumn {
                get {
                    return this.columnfldCity;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldStateColumn {
                get {
                    return this.columnfldState;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldZipColumn {
                get {
                    return this.columnfldZip;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldLoginNameColumn {
                get {
                    return this.columnfldLoginName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSocialSecurityNumColumn {
                get {
                    return this.columnfldSocialSecurityNum;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBirthdateColumn {
                get {
                    return this.columnfldBirthdate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeNotesColumn {
                get {
                    return this.columnfldEmployeeNotes;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeHireDateColumn {
                get {
                    return this.columnfldEmployeeHireDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPasswordColumn {
                get {
                    return this.columnfldPassword;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeKeeperColumn {
                get {
                    return this.columnfldTimeKeeper;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldBillingManagerColumn {
                get {
                    return this.columnfldBillingManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeLastReviewColumn {
                get {
                    return this.columnfldEmployeeLastReview;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeSpouseNameColumn {
                get {
                    return this.columnfldEmployeeSpouseName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmployeeSpouseWorkPhoneColumn {
                get {
                    return this.columnfldEmployeeSpouseWorkPhone;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAppointmentManagerColumn {
                get {
                    return this.columnfldAppointmentManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowPrivateContactsColumn {
                get {
                    return this.columnfldAllowPrivateContacts;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCurrentlyLoggedInColumn {
                get {
                    return this.columnfldCurrentlyLoggedIn;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDateLastEmployedColumn {
                get {
                    return this.columnfldDateLastEmployed;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupTodoColumn {
                get {
                    return this.columnfldEmpPopupTodo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupCallColumn {
                get {
                    return this.columnfldEmpPopupCall;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupSchedColumn {
                get {
                    return this.columnfldEmpPopupSched;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupProjectColumn {
                get {
                    return this.columnfldEmpPopupProject;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupStatusColumn {
                get {
                    return this.columnfldEmpPopupStatus;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldEmpPopupEmailColumn {
                get {
                    return this.columnfldEmpPopupEmail;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldCurrentColumn {
                get {
                    return this.columnfldCurrent;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldPhoneExtColumn {
                get {
                    return this.columnfldPhoneExt;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldProjectManagerColumn {
                get {
                    return this.columnfldProjectManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldRecordsManagerColumn {
                get {
                    return this.columnfldRecordsManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowProjectColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowProject;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowWorkCodeColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowWorkCode;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowWorkCodeDescriptionColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowWorkCodeDescription;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowStartEndTimesColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowStartEndTimes;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowBillableTimeColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowBillableTime;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowNotesColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowNotes;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAttorneyColumn {
                get {
                    return this.columnfldAttorney;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldInitialsColumn {
                get {
                    return this.columnfldInitials;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSortOrderColumn {
                get {
                    return this.columnfldSortOrder;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListShowAcctNumberColumn {
                get {
                    return this.columnfldTimeCardSummaryListShowAcctNumber;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowToDoToTCColumn {
                get {
                    return this.columnfldAllowToDoToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowCallToTCColumn {
                get {
                    return this.columnfldAllowCallToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldAllowScheduleToTCColumn {
                get {
                    return this.columnfldAllowScheduleToTC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSignatureGraphicColumn {
                get {
                    return this.columnfldSignatureGraphic;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldSignatureTextColumn {
                get {
                    return this.columnfldSignatureText;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldDefaultTabColumn {
                get {
                    return this.columnfldDefaultTab;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldStorageInitialLocationColumn {
                get {
                    return this.columnfldStorageInitialLocation;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn fldTimeCardSummaryListExpandNotesColumn {
                get {
                    return this.columnfldTimeCardSummaryListExpandNotes;
                }
            }
        }
    }
}
