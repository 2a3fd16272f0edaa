namespace Event_Manager {
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("OfficeToolsProDataSet")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
    public partial class OfficeToolsProDataSet : global::System.Data.DataSet {
        
        private tblCurrentEventsDataTable tabletblCurrentEvents;
        
        private tblEmployeesDataTable tabletblEmployees;
        
        private global::System.Data.SchemaSerializationMode _schemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        public OfficeToolsProDataSet() {
            this.BeginInit();
            this.InitClass();
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += schemaChangedHandler1;
            this.Relations.CollectionChanged += schemaChangedHandler1;
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected OfficeToolsProDataSet(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                base(info, context, false) {
            if ((this.IsBinarySerialized(info, context) == true)) {
                this.InitVars(false);
                global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
                this.Tables.CollectionChanged += schemaChangedHandler1;
                this.Relations.CollectionChanged += schemaChangedHandler1;
                return;
            }
            string strSchema = ((string)(info.GetValue("XmlSchema", typeof(string))));
            if ((this.DetermineSchemaSerializationMode(info, context) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
                if ((ds.Tables["tblCurrentEvents"] != null)) {
                    base.Tables.Add(new tblCurrentEventsDataTable(ds.Tables["tblCurrentEvents"]));
                }
                if ((ds.Tables["tblEmployees"] != null)) {
                    base.Tables.Add(new tblEmployeesDataTable(ds.Tables["tblEmployees"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
            }
            this.GetSerializationData(info, context);
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }
        
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Diagnostics.DebuggerNonUserCode()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public tblCurrentEventsDataTable tblCurrentEvents {
            get {
                return this.tabletblCurrentEvents;
            }
        }

        
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Diagnostics.DebuggerNonUserCode()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public tblEmployeesDataTable tblEmployees {
            get {
                return this.tabletblEmployees;
            }
        }

        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        [global::System.ComponentModel.Browsable(true)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Visible)]
        public override global::System.Data.SchemaSerializationMode SchemaSerializationMode {
            get {
                return this._schemaSerializationMode;
            }
            set {
                this._schemaSerializationMode = value;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataTableCollection Tables {
            get {
                return base.Tables;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataRelationCollection Relations {
            get {
                return base.Relations;
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void InitializeDerivedDataSet() {
            this.BeginInit();
            this.InitClass();
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        public override global::System.Data.DataSet Clone() {
            OfficeToolsProDataSet cln = ((OfficeToolsProDataSet)(base.Clone()));
            cln.InitVars();
            cln.SchemaSerializationMode = this.SchemaSerializationMode;
            return cln;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override bool ShouldSerializeTables() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override bool ShouldSerializeRelations() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void ReadXmlSerializable(global::System.Xml.XmlReader reader) {
            if ((this.DetermineSchemaSerializationMode(reader) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                this.Reset();
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXml(reader);
                if ((ds.Tables["tblCurrentEvents"] != null)) {
                    base.Tables.Add(new tblCurrentEventsDataTable(ds.Tables["tblCurrentEvents"]));
                }
                if ((ds.Tables["tblEmployees"] != null)) {
                    base.Tables.Add(new tblEmployeesDataTable(ds.Tables["tblEmployees"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXml(reader);
                this.InitVars();
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
            global::System.IO.MemoryStream stream = new global::System.IO.MemoryStream();
            this.WriteXmlSchema(new global::System.Xml.XmlTextWriter(stream, null));
            stream.Position = 0;
            return global::System.Xml.Schema.XmlSchema.Read(new global::System.Xml.XmlTextReader(stream), null);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        internal void InitVars() {
            this.InitVars(true);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        internal void InitVars(bool initTable) {
            this.tabletblCurrentEvents = ((tblCurrentEventsDataTable)(base.Tables["tblCurrentEvents"]));
            if ((initTable == true)) {
                if ((this.tabletblCurrentEvents != null)) {
                    this.tabletblCurrentEvents.InitVars();
                }
            }
            this.tabletblEmployees = ((tblEmployeesDataTable)(base.Tables["tblEmployees"]));
            if ((initTable == true)) {
                if ((this.tabletblEmployees != null)) {
                    this.tabletblEmployees.InitVars();
                }
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private void InitClass() {
            this.DataSetName = "OfficeToolsProDataSet";
            this.Prefix = "";
            this.Namespace = "http://tempuri.org/OfficeToolsProDataSet.xsd";
            this.EnforceConstraints = true;
            this.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
            this.tabletblCurrentEvents = new tblCurrentEventsDataTable();
            base.Tables.Add(this.tabletblCurrentEvents);
            this.tabletblEmployees = new tblEmployeesDataTable();
            base.Tables.Add(this.tabletblEmployees);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializetblCurrentEvents() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializetblEmployees() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
            if ((e.Action == global::System.ComponentModel.CollectionChangeAction.Remove)) {
                this.InitVars();
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedDataSetSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
            OfficeToolsProDataSet ds = new OfficeToolsProDataSet();
            global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
            global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
            global::System.Xml.Schema.XmlSchemaAny any = new global::System.Xml.Schema.XmlSchemaAny();
            any.Namespace = ds.Namespace;
            sequence.Items.Add(any);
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
        
        ///<summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class tblCurrentEventsDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnfldEventID;
            
            private global::System.Data.DataColumn columnfldDate;
            
            private global::System.Data.DataColumn columnfldTime;
            
            private global::System.Data.DataColumn columnfldDesc;
            
            private global::System.Data.DataColumn columnfldEventNotes;
            
            private global::System.Data.DataColumn columnfldID;
            
            private global::System.Data.DataColumn columnfldContactID;
            
            private global::System.Data.DataColumn columnfldEventTypeID;
            
            private global::System.Data.DataColumn columnfldEventFrom;
            
            private global::System.Data.DataColumn columnfldDone;
            
            private global::System.Data.DataColumn columnfldPriority;
            
            private global::System.Data.DataColumn columnfldCompanyName;
            
            private global::System.Data.DataColumn columnfldReminderDate;
            
            private global::System.Data.DataColumn columnfldActivityListDate;
            
            private global::System.Data.DataColumn columnfldEmployeeID;
            
            private global::System.Data.DataColumn columnfldEstimateQuarter;
            
            private global::System.Data.DataColumn columnfldPopupOption;
            
            private global::System.Data.DataColumn columnfldPopupSnoozeInterval;
            
            private global::System.Data.DataColumn columnfldPopupSnoozeUnits;
            
            private global::System.Data.DataColumn columnfldCompletedFromActivityList;
            
            private global::System.Data.DataColumn columnSSMA_TimeStamp;
            
            private global::System.Data.DataColumn columnfldDisplayBalloonInEventManager;
            
            private global::System.Data.DataColumn columnfldDismissed;
            
            private global::System.Data.DataColumn columnfldBudgetHours;
            
            private global::System.Data.DataColumn columnfldUnread;

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public tblCurrentEventsDataTable() {
                this.TableName = "tblCurrentEvents";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            internal tblCurrentEventsDataTable(global::System.Data.DataTable table) {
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

            [global::System.Diagnostics.DebuggerNonUserCode()]
            protected tblCurrentEventsDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEventIDColumn {
                get {
                    return this.columnfldEventID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldDateColumn {
                get {
                    return this.columnfldDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldTimeColumn {
                get {
                    return this.columnfldTime;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldDescColumn {
                get {
                    return this.columnfldDesc;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEventNotesColumn {
                get {
                    return this.columnfldEventNotes;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldIDColumn {
                get {
                    return this.columnfldID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldContactIDColumn {
                get {
                    return this.columnfldContactID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEventTypeIDColumn {
                get {
                    return this.columnfldEventTypeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEventFromColumn {
                get {
                    return this.columnfldEventFrom;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldDoneColumn {
                get {
                    return this.columnfldDone;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldPriorityColumn {
                get {
                    return this.columnfldPriority;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldCompanyNameColumn {
                get {
                    return this.columnfldCompanyName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldReminderDateColumn {
                get {
                    return this.columnfldReminderDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldActivityListDateColumn {
                get {
                    return this.columnfldActivityListDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEmployeeIDColumn {
                get {
                    return this.columnfldEmployeeID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldEstimateQuarterColumn {
                get {
                    return this.columnfldEstimateQuarter;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldPopupOptionColumn {
                get {
                    return this.columnfldPopupOption;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldPopupSnoozeIntervalColumn {
                get {
                    return this.columnfldPopupSnoozeInterval;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldPopupSnoozeUnitsColumn {
                get {
                    return this.columnfldPopupSnoozeUnits;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldCompletedFromActivityListColumn {
                get {
                    return this.columnfldCompletedFromActivityList;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SSMA_TimeStampColumn {
                get {
                    return this.columnSSMA_TimeStamp;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldDisplayBalloonInEventManagerColumn {
                get {
                    return this.columnfldDisplayBalloonInEventManager;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldDismissedColumn {
                get {
                    return this.columnfldDismissed;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldBudgetHoursColumn {
                get {
                    return this.columnfldBudgetHours;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn fldUnreadColumn {
                get {
                    return this.columnfldUnread;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public tblCurrentEventsRow this[int index] {
                get {
                    return ((tblCurrentEventsRow)(this.Rows[index]));
                }
            }
            
            public event tblCurrentEventsRowChangeEventHandler tblCurrentEventsRowChanging;
            
            public event tblCurrentEventsRowChangeEventHandler tblCurrentEventsRowChanged;
            
            public event tblCurrentEventsRowChangeEventHandler tblCurrentEventsRowDeleting;
            
            public event tblCurrentEventsRowChangeEventHandler tblCurrentEventsRowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void AddtblCurrentEventsRow(tblCurrentEventsRow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public tblCurrentEventsRow AddtblCurrentEventsRow(System.DateTime fldDate, System.DateTime fldTime, string fldDesc, string fldEventNotes, int fldID, int fldContactID, int fldEventTypeID, string fldEventFrom, bool fldDone, int fldPriority, string fldCompanyName, System.DateTime fldReminderDate, System.DateTime fldActivityListDate, int fldEmployeeID, int fldEstimateQuarter, int fldPopupOption, int fldPopupSnoozeInterval, int fldPopupSnoozeUnits, bool fldCompletedFromActivityList, byte[] SSMA_TimeStamp, bool fldDisplayBalloonInEventManager, bool fldDismissed, double fldBudgetHours, bool fldUnread) {
                tblCurrentEventsRow rowtblCurrentEventsRow = ((tblCurrentEventsRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        null,
                        fldDate,
                        fldTime,
                        fldDesc,
                        fldEventNotes,
                        fldID,
                        fldContactID,
                        fldEventTypeID,
                        fldEventFrom,
                        fldDone,
                        fldPriority,
                        fldCompanyName,
                        fldReminderDate,
                        fldActivityListDate,
                        fldEmployeeID,
                        fldEstimateQuarter,
                        fldPopupOption,
                        fldPopupSnoozeInterval,
                        fldPopupSnoozeUnits,
                        fldCompletedFromActivityList,
                        SSMA_TimeStamp,
                        fldDisplayBalloonInEventManager,
                        fldDismissed,
                        fldBudgetHours,
                        fldUnread};
                rowtblCurrentEventsRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowtblCurrentEventsRow);
                return rowtblCurrentEventsRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public tblCurrentEventsRow FindByfldEventID(int fldEventID) {
                return ((tblCurrentEventsRow)(this.Rows.Find(new object[] {
                            fldEventID})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public override global::System.Data.DataTable Clone() {
                tblCurrentEventsDataTable cln = ((tblCurrentEventsDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new tblCurrentEventsDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            internal void InitVars() {
                this.columnfldEventID = base.Columns["fldEventID"];
                this.columnfldDate = base.Columns["fldDate"];
                this.columnfldTime = base.Columns["fldTime"];
                this.columnfldDesc = base.Columns["fldDesc"];
                this.columnfldEventNotes = base.Columns["fldEventNotes"];
                this.columnfldID = base.Columns["fldID"];
                this.columnfldContactID = base.Columns["fldContactID"];
                this.columnfldEventTypeID = base.Columns["fldEventTypeID"];
                this.columnfldEventFrom = base.Columns["fldEventFrom"];
                this.columnfldDone = base.Columns["fldDone"];
                this.columnfldPriority = base.Columns["fldPriority"];
                this.columnfldCompanyName = base.Columns["fldCompanyName"];
                this.columnfldReminderDate = base.Columns["fldReminderDate"];
                this.columnfldActivityListDate = base.Columns["fldActivityListDate"];
                this.columnfldEmployeeID = base.Columns["fldEmployeeID"];
                this.columnfldEstimateQuarter = base.Columns["fldEstimateQuarter"];
                this.columnfldPopupOption = base.Columns["fldPopupOption"];
                this.columnfldPopupSnoozeInterval = base.Columns["fldPopupSnoozeInterval"];
                this.columnfldPopupSnoozeUnits = base.Columns["fldPopupSnoozeUnits"];
                this.columnfldCompletedFromActivityList = base.Columns["fldCompletedFromActivityList"];
                this.columnSSMA_TimeStamp = base.Columns["SSMA_TimeStamp"];
                this.columnfldDisplayBalloonInEventManager = base.Columns["fldDisplayBalloonInEventManager"];
                this.columnfldDismissed = base.Columns["fldDismissed"];
                this.columnfldBudgetHours = base.Columns["fldBudgetHours"];
                this.columnfldUnread = base.Columns["fldUnread"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            private void InitClass() {
                this.columnfldEventID = new global::System.Data.DataColumn("fldEventID", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEventID);
                this.columnfldDate = new global::System.Data.DataColumn("fldDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldDate);
                this.columnfldTime = new global::System.Data.DataColumn("fldTime", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldTime);
                this.columnfldDesc = new global::System.Data.DataColumn("fldDesc", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldDesc);
                this.columnfldEventNotes = new global::System.Data.DataColumn("fldEventNotes", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEventNotes);
                this.columnfldID = new global::System.Data.DataColumn("fldID", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldID);
                this.columnfldContactID = new global::System.Data.DataColumn("fldContactID", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldContactID);
                this.columnfldEventTypeID = new global::System.Data.DataColumn("fldEventTypeID", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEventTypeID);
                this.columnfldEventFrom = new global::System.Data.DataColumn("fldEventFrom", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEventFrom);
                this.columnfldDone = new global::System.Data.DataColumn("fldDone", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldDone);
                this.columnfldPriority = new global::System.Data.DataColumn("fldPriority", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldPriority);
                this.columnfldCompanyName = new global::System.Data.DataColumn("fldCompanyName", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldCompanyName);
                this.columnfldReminderDate = new global::System.Data.DataColumn("fldReminderDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldReminderDate);
                this.columnfldActivityListDate = new global::System.Data.DataColumn("fldActivityListDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldActivityListDate);
                this.columnfldEmployeeID = new global::System.Data.DataColumn("fldEmployeeID", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEmployeeID);
                this.columnfldEstimateQuarter = new global::System.Data.DataColumn("fldEstimateQuarter", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldEstimateQuarter);
                this.columnfldPopupOption = new global::System.Data.DataColumn("fldPopupOption", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldPopupOption);
                this.columnfldPopupSnoozeInterval = new global::System.Data.DataColumn("fldPopupSnoozeInterval", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldPopupSnoozeInterval);
                this.columnfldPopupSnoozeUnits = new global::System.Data.DataColumn("fldPopupSnoozeUnits", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldPopupSnoozeUnits);
                this.columnfldCompletedFromActivityList = new global::System.Data.DataColumn("fldCompletedFromActivityList", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldCompletedFromActivityList);
                this.columnSSMA_TimeStamp = new global::System.Data.DataColumn("SSMA_TimeStamp", typeof(byte[]), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSSMA_TimeStamp);
                this.columnfldDisplayBalloonInEventManager = new global::System.Data.DataColumn("fldDisplayBalloonInEventManager", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldDisplayBalloonInEventManager);
                this.columnfldDismissed = new global::System.Data.DataColumn("fldDismissed", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldDismissed);
                this.columnfldBudgetHours = new global::System.Data.DataColumn("fldBudgetHours", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldBudgetHours);
                this.columnfldUnread = new global::System.Data.DataColumn("fldUnread", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfldUnread);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnfldEventID}, true));
                this.columnfldEventID.AutoIncrement = true;
                this.columnfldEventID.AutoIncrementSeed = -1;
                this.columnfldEventID.AutoIncrementStep = -1;
                this.columnfldEventID.AllowDBNull = false;
                this.columnfldEventID.ReadOnly = true;
                this.columnfldEventID.Unique = true;
                this.columnfldDesc.MaxLength = 2147483647;
                this.columnfldEventNotes.MaxLength = 2147483647;
                this.columnfldEventFrom.MaxLength = 50;
                this.columnfldCompanyName.MaxLength = 150;
                this.columnSSMA_TimeStamp.ReadOnly = true;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public tblCurrentEventsRow NewtblCurrentEventsRow() {
                return ((tblCurrentEventsRow)(this.NewRow()));
            }
        }
    }
}

#pragma warning restore 1591
