/*
 * Holds the user's Outlook-sync and event-reminder preferences in one object and moves them
 * between two stores: an XML settings file on disk and an employee row in a SQL Server database.
 * Construction calls GetSettings, which first loads eight per-employee popup flags from the
 * database and then reads the other values from the XML file. If the file does not exist yet,
 * GetSettings creates it through SaveSettings. SaveSettings writes every file-backed value and
 * then updates the employee row through SetEmployeeOptions. Both database paths read the server,
 * catalog, login and employee id from a registry key under the current user, and they keep the
 * current field values if that key or the connection is unavailable. The EventArgs classes at the
 * end each wrap one Value of the type a matching setting uses, with ints holding the enum choices.
 */
using System;
using AMS.Profile;
using Microsoft.Win32;
using System.Data;
using System.Data.SqlClient;
using System.IO;

namespace SettingsManager
{
    /// <summary>
    /// Control to read/write app settings - xml file (body)
    /// </summary>
    public class settingsManager
    {
        /// <summary>
        /// Location of the XML settings file. GetSettings checks Exists on it, and both GetSettings
        /// and SaveSettings open it by FullName.
        /// </summary>
        private System.IO.FileInfo settingsini = new System.IO.FileInfo(@"C:\Program Files\Office Tools\Settings.xml");

        /// <summary>
        /// Saved in the file as its integer value under OutlookSyncDirection, so reordering the
        /// members changes what saved files mean; for example, BothDirections is stored as 2.
        /// </summary>
        public enum SyncDirection
        {
            ToOutlookOnly,
            FromOutlookOnly,
            BothDirections
        } // enum SyncDirection
        /// <summary>
        /// Saved as an int (Simple 0, Full 1) under the three *SyncDetail keys, so changing the
        /// member order would change how saved values are read.
        /// </summary>
        public enum SyncDetail
        {
            Simple,
            Full
        } // enum SyncDetail

        /// <summary>
        /// These initial values stay in force whenever a store supplies nothing. For the
        /// file-backed fields, they are also what gets written when the settings file does not
        /// exist yet.
        /// </summary>
        private bool _EnableOutlook = false;
        private bool _SaveNewEmails = false;
        private bool _AddNewEmailsToActivityList = false;
        private int _RemindersDelay = 30;
        private SyncDetail _ContactDetail = SyncDetail.Simple;
        private SyncDetail _TaskDetail = SyncDetail.Simple;
        private SyncDetail _ScheduleDetail = SyncDetail.Simple;
        private bool _ContactAcctMgr = false;
        private bool _TaskCompleted = false;
        private bool _ScheduleCompleted = false;
        private SyncDirection _OutlookDirection = SyncDirection.BothDirections;
        /// <summary>
        /// The seven ShowFor flags and _GoToEvent are the database-backed options. A NULL column in
        /// the employee row reads as true, whatever the initial value here.
        /// </summary>
        private bool _ShowForCalls = true;
        private bool _ShowForToDos = true;
        private bool _ShowForAppointments = true;
        private bool _ShowForReviews = true;
        private bool _ShowForDeadlines = true;
        private bool _ShowForStatuses = true;
        private bool _ShowForEstimates = true;
        private string _ContactCategory = "";
        private string _ScheduleCategory = "";
        private string _TaskCategory = "";
        /// <summary>
        /// Stored in column fldDisplayBalloonsForNewEvents. It starts false here but becomes true
        /// when that column is NULL.
        /// </summary>
        private bool _GoToEvent = false;
        /// <summary>
        /// GetSettings falls back to these same three paths when the matching keys are absent from
        /// the file.
        /// </summary>
        private string _BalloonSound = @"C:\Program Files\Office Tools\fingrpop.wav";
        private string _MessageSound = @"C:\Program Files\Office Tools\cuckoo.wav";
        private string _AlertSound = @"C:\Program Files\Office Tools\doorbell.wav";
        private bool _EnableSounds = true;
        /// <summary>
        /// Used until GetSettings reads an existing file, where missing keys give 600 by 476
        /// instead. When the file is absent, these 250 by 140 values are the ones written to it.
        /// </summary>
        private int _MessengerWidth = 250;
        private int _MessengerHeight = 140;

        /// <summary>
        /// Loading happens at once, so a new instance already reflects the database and the file.
        /// Construction may also create the settings file and update the employee row when the file
        /// is missing.
        /// </summary>
        public settingsManager()
        {
            GetSettings();
        }

        #region Properties

        public bool EnableOutlook
        {
            get { return _EnableOutlook; }
            set { _EnableOutlook = value; }
        } // EnableOutlook

        public bool SaveNewEmails
        {
            get { return _SaveNewEmails; }
            set { _SaveNewEmails = value; }
        } // SaveNewEmails

        public bool AddNewEmailsToActivityList
        {
            get { return _AddNewEmailsToActivityList; }
            set { _AddNewEmailsToActivityList = value; }
        } // AddNewEmailsToActivityList

        /// <summary>
        /// Stored under EventManagerSettings/CheckRemindersDelay. The class applies no range check
        /// to it.
        /// </summary>
        public int RemindersDelay
        {
            get { return _RemindersDelay; }
            set { _RemindersDelay = value; }
        } // RemindersDelay

        public SyncDetail ContactDetail
        {
            get { return _ContactDetail; }
            set { _ContactDetail = value; }
        } // ContactDetail

        public SyncDetail TaskDetail
        {
            get { return _TaskDetail; }
            set { _TaskDetail = value; }
        } // TaskDetail

        public SyncDetail ScheduleDetail
        {
            get { return _ScheduleDetail; }
            set { _ScheduleDetail = value; }
        } // ScheduleDetail

        public bool ContactAcctMgr
        {
            get { return _ContactAcctMgr; }
            set { _ContactAcctMgr = value; }
        } // ContactAcctMgr

        public bool TaskCompleted
        {
            get { return _TaskCompleted; }
            set { _TaskCompleted = value; }
        } // TaskCompleted

        public bool ScheduleCompleted
        {
            get { return _ScheduleCompleted; }
            set { _ScheduleCompleted = value; }
        } // ScheduleCompleted

        public SyncDirection OutlookDirection
        {
            get { return _OutlookDirection; }
            set { _OutlookDirection = value; }
        } // OutlookDirection

        public bool ShowForCalls
        {
            get { return _ShowForCalls; }
            set { _ShowForCalls = value; }
        } // ShowForCalls

        public bool ShowForToDos
        {
            get { return _ShowForToDos; }
            set { _ShowForToDos = value; }
        } // ShowForToDos

        public bool ShowForAppointments
        {
            get { return _ShowForAppointments; }
            set { _ShowForAppointments = value; }
        } // ShowForAppointments

        public bool ShowForReviews
        {
            get { return (bool) nz(_ShowForReviews, true); }
            set { _ShowForReviews = value; }
        } // ShowForReviews

        public bool ShowForDeadlines
        {
            get { return _ShowForDeadlines; }
            set { _ShowForDeadlines = value; }
        } // ShowForDeadlines

        public bool ShowForStatuses
        {
            get { return _ShowForStatuses; }
            set { _ShowForStatuses = value; }
        } // ShowForStatuses

        public bool ShowForEstimates
        {
            get { return _ShowForEstimates; }
            set { _ShowForEstimates = value; }
        } // ShowForEstimates

        /// <summary>
        /// The three category strings are empty when the file lacks their keys.
        /// </summary>
        public string ContactCategory
        {
            get { return _ContactCategory; }
            set { _ContactCategory = value; }
        } // ContactCategory

        public string ScheduleCategory
        {
            get { return _ScheduleCategory; }
            set { _ScheduleCategory = value; }
        } // ScheduleCategory

        public string TaskCategory
        {
            get { return _TaskCategory; }
            set { _TaskCategory = value; }
        } // TaskCategory

        public bool GoToEvent
        {
            get { return _GoToEvent; }
            set { _GoToEvent = value; }
        } // GoToEvent

        public string BalloonSound
        {
            get { return _BalloonSound; }
            set { _BalloonSound = value; }
        } // BalloonSound

        public string MessageSound
        {
            get { return _MessageSound; }
            set { _MessageSound = value; }
        } // MessageSound

        public string AlertSound
        {
            get { return _AlertSound; }
            set { _AlertSound = value; }
        } // AlertSound

        public bool EnableSounds
        {
            get { return _EnableSounds; }
            set { _EnableSounds = value; }
        } // EnableSounds

        public int MessengerWidth
        {
            get { return _MessengerWidth; }
            set { _MessengerWidth = value; }
        } // MessengerWidth

        public int MessengerHeight
        {
            get { return _MessengerHeight; }
            set { _MessengerHeight = value; }
        } // MessengerHeight

        #endregion
        #region Methods

        /// <summary>
        /// Get all settings (employee and app) from the database and config files
        /// </summary>
        public void GetSettings()
        {
            // Runs before the file check, so that when the file is missing, SaveSettings writes
            // back the employee flags just loaded rather than the initial ones.
            GetEmployeeOptions();
            // A missing file is created from the current field values and reading stops, because
            // every read below would only return its default.
            if(!settingsini.Exists){SaveSettings(); return;}
            AMS.Profile.Xml s = new AMS.Profile.Xml(settingsini.FullName);
            s.Name = settingsini.FullName;
            // The root name must match the one SaveSettings uses, or the values written there
            // would not be found here.
            s.RootName = "Settings";
            // Each third argument is the value returned when the section or key is absent from the
            // file.
            _EnableOutlook = s.GetValue("OutlookSettings", "EnableOutlookIntegration", false);
            _SaveNewEmails = s.GetValue("OutlookSettings", "SaveNewEmailsToDocumentManagement", false);
            _AddNewEmailsToActivityList = s.GetValue("OutlookSettings", "AddNewEmailsToActivityList", false);
            _RemindersDelay = s.GetValue("EventManagerSettings", "CheckRemindersDelay", 30);
            // Enums are read as ints and cast back. A stored 1 becomes SyncDetail.Full, and a
            // missing key gives Simple.
            _ContactDetail = (SyncDetail)s.GetValue("OutlookSettings", "ContactSyncDetail", (int)SyncDetail.Simple);
            _TaskDetail = (SyncDetail)s.GetValue("OutlookSettings", "TaskSyncDetail", (int)SyncDetail.Simple);
            _ScheduleDetail = (SyncDetail)s.GetValue("OutlookSettings", "ScheduleSyncDetail", (int)SyncDetail.Simple);
            _ContactAcctMgr = s.GetValue("OutlookSettings", "ContactAccountManager", false);
            _TaskCompleted = s.GetValue("OutlookSettings", "TaskIncludeCompleted", false);
            _ScheduleCompleted = s.GetValue("OutlookSettings", "ScheduleIncludeCompleted", false);
            // A missing key gives BothDirections, which is stored as 2.
            _OutlookDirection = (SyncDirection)s.GetValue("OutlookSettings", "OutlookSyncDirection", (int)SyncDirection.BothDirections);
            _ContactCategory = s.GetValue("OutlookSettings", "ContactCategory", "");
            _ScheduleCategory = s.GetValue("OutlookSettings", "ScheduleCategory", "");
            _TaskCategory = s.GetValue("OutlookSettings", "TaskCategory", "");
            _AlertSound = s.GetValue("EventManagerSettings", "AlertSound", @"C:\Program Files\Office Tools\doorbell.wav");
            _BalloonSound = s.GetValue("EventManagerSettings", "BalloonSound", @"C:\Program Files\Office Tools\fingrpop.wav");
            _MessageSound = s.GetValue("EventManagerSettings", "MessageSound", @"C:\Program Files\Office Tools\cuckoo.wav");
            _EnableSounds = s.GetValue("EventManagerSettings", "EnableSounds", true);
            // Missing keys here give 600 and 476, not the field initialisers 250 and 140.
            _MessengerWidth = s.GetValue("EventManagerSettings", "MessengerWidth", 600);
            _MessengerHeight = s.GetValue("EventManagerSettings", "MessengerHeight", 476);
        } // GetSettings

        /// <summary>
        /// Get employee options from employees database
        /// </summary>
        private void GetEmployeeOptions()
        {
            SqlConnection cnnDB2 = new SqlConnection();
            // get sql login info
            RegistryKey rkSettings = Registry.CurrentUser.OpenSubKey("Software\\Dormetro\\SecAttr");
            // Without the registry key there is no server or employee id, so all database-backed
            // flags keep their current values.
            if (rkSettings == null) return;
            string SQLServer = (string)rkSettings.GetValue("SQLServer", "");
            string Database = (string)rkSettings.GetValue("Database", "");
            // Values absent from the key fall back to these defaults. Each cast expects the stored
            // value to be a string.
            string Instance = (string)rkSettings.GetValue("Instance", "DormetroSystems");
            string SQLUser = (string)rkSettings.GetValue("SQLUser", "sa");
            string SQLPass = (string)rkSettings.GetValue("SQLPass", "");
            // A user name that is present but empty is replaced too, because the GetValue default
            // applies only when the value is absent.
            if(SQLUser=="")SQLUser = "sa";
            // Data Source joins server and named instance with a backslash; for example, server
            // HOST and instance INST give HOST\INST.
            cnnDB2.ConnectionString = "Data Source=" + SQLServer + @"\" + Instance +
                ";Initial Catalog=" + Database + ";User ID=" + SQLUser + ";Password=" + SQLPass + ";";
            try
            {
                cnnDB2.Open();
            } // try
            catch (Exception ex)
            {
                // If the connection fails, the load ends without error and leaves the flags
                // unchanged. GetSettings then carries on with the file.
                return;
            } // catch
            // The employee id comes from the same registry key and defaults to 0.
            int _EmployeeID = int.Parse((string)rkSettings.GetValue("EmployeeID", "0"));
            SqlCommand cmdDB2 = new SqlCommand();
            cmdDB2.Connection = cnnDB2;
            cmdDB2.CommandType = CommandType.Text;
            // Selects the eight option columns for one employee. Column order in the list does not
            // matter, because the values are read by name below.
            cmdDB2.CommandText = "SELECT fldEmpPopupTodo, fldEmpPopupCall, fldEmpPopupSched, fldEmpPopupReview, fldEmpPopupProject, fldEmpPopupStatus, fldEmpPopupEstimate, fldDisplayBalloonsForNewEvents FROM tblEmployees WHERE fldEmployeeID = " + _EmployeeID;
            SqlDataReader oDR = cmdDB2.ExecuteReader();
            if (oDR == null)
            {
                cnnDB2.Close();
                return;
            }
            // With no matching row, every flag keeps its current value.
            if (oDR.HasRows)
            {
                // Only the first row returned is used.
                oDR.Read();
                // nz turns a NULL column into true, so NULL means show; any non-null value is cast
                // to bool.
                _ShowForAppointments = (bool) nz(oDR["fldEmpPopupSched"], true);
                _ShowForCalls = (bool) nz(oDR["fldEmpPopupCall"], true);
                _ShowForDeadlines = (bool) nz(oDR["fldEmpPopupProject"], true);
                _ShowForEstimates = (bool) nz(oDR["fldEmpPopupEstimate"], true);
                _ShowForReviews = (bool) nz(oDR["fldEmpPopupReview"], true);
                _ShowForStatuses = (bool) nz(oDR["fldEmpPopupStatus"], true);
                _ShowForToDos = (bool) nz(oDR["fldEmpPopupToDo"], true);
                _GoToEvent = (bool) nz(oDR["fldDisplayBalloonsForNewEvents"], true);
            }
            // The reader is closed before its connection.
            oDR.Close();
            cnnDB2.Close();
            oDR.Dispose();
            cnnDB2.Dispose();
        } // GetEmployeeOptions

        /// <summary>
        /// Save settings to local file and employee database
        /// </summary>
        public void SaveSettings()
        {
            // Uses the same file and root as GetSettings, so the keys written here are the ones
            // read back there.
            AMS.Profile.Xml s = new AMS.Profile.Xml(settingsini.FullName);
            s.Name = settingsini.FullName;
            s.RootName = "Settings";
            
            // Values come from the public properties. Section and key names must match the ones in
            // GetSettings exactly, or saved values will not round-trip.
            s.SetValue("OutlookSettings", "EnableOutlookIntegration", EnableOutlook);
            s.SetValue("OutlookSettings", "SaveNewEmailsToDocumentManagement", SaveNewEmails);
            s.SetValue("OutlookSettings", "AddNewEmailsToActivityList", AddNewEmailsToActivityList);
            s.SetValue("EventManagerSettings", "CheckRemindersDelay", RemindersDelay);
            // Enums are written as their int values; for example, Full is stored as 1.
            s.SetValue("OutlookSettings", "ContactSyncDetail", (int)ContactDetail);
            s.SetValue("OutlookSettings", "TaskSyncDetail", (int)TaskDetail);
            s.SetValue("OutlookSettings", "ScheduleSyncDetail", (int)ScheduleDetail);
            s.SetValue("OutlookSettings", "ContactAccountManager", ContactAcctMgr);
            s.SetValue("OutlookSettings", "TaskIncludeCompleted", TaskCompleted);
            s.SetValue("OutlookSettings", "ScheduleIncludeCompleted", ScheduleCompleted);
            s.SetValue("OutlookSettings", "OutlookSyncDirection", (int)OutlookDirection);
            s.SetValue("OutlookSettings", "ContactCategory", ContactCategory);
            s.SetValue("OutlookSettings", "ScheduleCategory", ScheduleCategory);
            s.SetValue("OutlookSettings", "TaskCategory", TaskCategory);
            s.SetValue("EventManagerSettings", "AlertSound", AlertSound);
            s.SetValue("EventManagerSettings", "BalloonSound", BalloonSound);
            s.SetValue("EventManagerSettings", "MessageSound", MessageSound);
            s.SetValue("EventManagerSettings", "EnableSounds", EnableSounds);
            s.SetValue("EventManagerSettings", "MessengerHeight", MessengerHeight);
            s.SetValue("EventManagerSettings", "MessengerWidth", MessengerWidth);
            // The employee flags go to the database after the file, so a database failure still
            // leaves the file written.
            SetEmployeeOptions();
        } // SaveSettings

        /// <summary>
        /// Save employee options to employees database
        /// </summary>
        private void SetEmployeeOptions()
        {
            SqlConnection cnnDB2 = new SqlConnection();
            // get sql login info
            RegistryKey rkSettings = Registry.CurrentUser.OpenSubKey("Software\\Dormetro\\SecAttr");
            if (rkSettings == null) return;
            // Unlike GetEmployeeOptions, this method supplies named fallbacks here for a missing
            // server and catalog.
            string SQLServer = (string)rkSettings.GetValue("SQLServer", "LocalHost");
            string Database = (string)rkSettings.GetValue("Database", "OfficeToolsPro");
            string Instance = (string)rkSettings.GetValue("Instance", "DormetroSystems");
            string SQLUser = (string)rkSettings.GetValue("SQLUser", "sa");
            string SQLPass = (string)rkSettings.GetValue("SQLPass", "");
            // An instance or user name that is empty or null is replaced with the fallback.
            if(Instance=="" || Instance==null)Instance = "DormetroSystems";
            if(SQLUser=="" || SQLUser==null)SQLUser = "sa";
            cnnDB2.ConnectionString = "Data Source=" + SQLServer + @"\" + Instance +
                ";Initial Catalog=" + Database + ";User ID=" + SQLUser + ";Password=" + SQLPass + ";";
            try
            {
                cnnDB2.Open();
            } // try
            catch (Exception ex)
            {
                // If the connection fails, nothing is written to the employee row; SaveSettings
                // has already written the file by this point.
                return;
            } // catch
            int _EmployeeID = int.Parse((string)rkSettings.GetValue("EmployeeID", "0"));
            // The order must match placeholders {0} to {8} below: seven ShowFor flags and
            // GoToEvent as 0 or 1, followed by the employee id.
            object[] parms = {sqlBool(ShowForToDos),
                              sqlBool(ShowForCalls),
                              sqlBool(ShowForAppointments),
                              sqlBool(ShowForReviews),
                              sqlBool(ShowForDeadlines),
                              sqlBool(ShowForStatuses),
                              sqlBool(ShowForEstimates),
                              sqlBool(GoToEvent),
                              _EmployeeID};
            SqlCommand cmdDB2 = new SqlCommand();
            cmdDB2.Connection = cnnDB2;
            cmdDB2.CommandType = CommandType.Text;
            // string.Format fills in the placeholders; for example, ShowForToDos true and id 12
            // give fldEmpPopupTodo = 1 and WHERE fldEmployeeID = 12.
            cmdDB2.CommandText = string.Format(
                "UPDATE tblEmployees SET " +
                "fldEmpPopupTodo = {0}, fldEmpPopupCall = {1}, fldEmpPopupSched = {2}, " +
                "fldEmpPopupReview = {3}, fldEmpPopupProject = {4}, fldEmpPopupStatus = {5}, " +
                "fldEmpPopupEstimate = {6}, fldDisplayBalloonsForNewEvents = {7} WHERE fldEmployeeID = {8}", parms);
            try
            {
                // An id that matches no row updates nothing and raises no error.
                cmdDB2.ExecuteNonQuery();
            } // try
            catch (Exception ex)
            {} // catch
            // Reached whether the update succeeded or threw, because the exception is caught
            // above.
            cnnDB2.Close();
            cnnDB2.Dispose();
        } // SetEmployeeOptions

        /// <summary>
        /// Converts a flag into the literal the UPDATE text needs: true gives 1 and false gives 0.
        /// </summary>
        private int sqlBool(bool value)
        {
            switch(value)
            {
                case false:
                    return 0;
                case true:
                    return 1;
                default:
                    return 0;
            } // switch
        } // sqlBool

        /// <summary>
        /// Returns retval when value is null or DBNull.Value, and otherwise returns value
        /// unchanged. This is how NULL reader columns become a chosen default before the bool cast.
        /// </summary>
        private object nz(object value, object retval)
        {
            // return the retval if value is null; else return the value
            if (value == null) {return retval;}
            if (value == System.DBNull.Value) {return retval;}
            return value;
        } // nz

        #endregion

    } // class settingsManager

    #region EventArgs

    /// <summary>
    /// Each class below carries a single settable Value and no other state.
    /// </summary>
    public class EnableOutlookEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class SaveNewEmailEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class AddNewEmailEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    /// <summary>
    /// Defaults to 15, while settingsManager's own reminder delay starts at 30.
    /// </summary>
    public class RemindersDelayEventArgs: EventArgs
    {
        private int _value = 15;
        public int Value {get {return _value;} set {_value = value;} }
    }
    /// <summary>
    /// Value holds a SyncDetail as its int; for example, 1 means Full and the default 0 means
    /// Simple.
    /// </summary>
    public class ContactDetailEventArgs: EventArgs
    {
        private int _value = 0;
        public int Value {get {return _value;} set {_value = value;} }
    }
    public class TaskDetailEventArgs: EventArgs
    {
        private int _value = 0;
        public int Value {get {return _value;} set {_value = value;} }
    }
    public class ScheduleDetailEventArgs: EventArgs
    {
        private int _value = 0;
        public int Value {get {return _value;} set {_value = value;} }
    }
    public class ContactAcctManagerEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class TaskCompletedEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ScheduleCompletedEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    /// <summary>
    /// Value holds a SyncDirection as its int. Its default 0 is ToOutlookOnly, whereas
    /// settingsManager starts at BothDirections.
    /// </summary>
    public class OutlookDirectionEventArgs: EventArgs
    {
        private int _value = 0;
        public int Value {get {return _value;} set {_value = value;} }
    }
    /// <summary>
    /// The ShowFor argument classes default to false, whereas the matching settingsManager flags
    /// start as true.
    /// </summary>
    public class ShowForCallsEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForToDosEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForAppointmentsEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForReviewsEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForDeadlinesEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForStatusesEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    public class ShowForEstimatesEventArgs: EventArgs
    {
        private bool _value = false;
        public bool Value {get {return _value;} set {_value = value;} }
    }
    /// <summary>
    /// The category argument classes default to an empty string, matching settingsManager's initial
    /// categories.
    /// </summary>
    public class ContactCategoryEventArgs: EventArgs
    {
        private string _value = "";
        public string Value {get {return _value;} set {_value = value;} }
    }
    public class ScheduleCategoryEventArgs: EventArgs
    {
        private string _value = "";
        public string Value {get {return _value;} set {_value = value;} }
    }
    public class TaskCategoryEventArgs: EventArgs
    {
        private string _value = "";
        public string Value {get {return _value;} set {_value = value;} }
    }

    #endregion

} // namespace SettingsManager
