// Example for 002 EventManager and 009 SettingsManager, which no program of the suite calls. It runs their jobs
// against the SQL Server stand-in (start it first with `bash stubs/start`) and the in-memory Outlook stand-in:
// settings, calendar sync, mail, installed components and the typed DataSet. It makes its own employee, contact
// and rows, and makes that employee the current one in the registry, as logging in would.
using System;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using Microsoft.Win32;
using Event_Manager;
using Event_Manager.Classes;
using Schedulizer;
using SettingsManager;
using Outlook = Microsoft.Office.Interop.Outlook;

namespace EventManagerExample
{
    /// <summary>
    /// Runs five demos in a fixed order against the database named in the SecAttr key, printing
    /// what each one observes. Nothing it inserts is deleted.
    /// </summary>
    static class Program
    {
        /// <summary>
        /// The start time as HHmmss marks the names of this run's employee, contact, mails and
        /// appointments, setting them apart from earlier runs.
        /// </summary>
        static readonly string Tag = DateTime.Now.ToString("HHmmss");
        /// <summary>
        /// CreateSubKey opens the key, or creates it if it is missing. It holds the connection
        /// values Scalar reads and the EmployeeID that Main writes.
        /// </summary>
        static readonly RegistryKey SecAttr = Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr");
        /// <summary>
        /// Set once in Main from the inserted row; every later count and lookup filters on it.
        /// </summary>
        static int EmployeeID;

        static void Main()
        {
            // The settings folder and its link must exist before Settings constructs a
            // settingsManager.
            InstallFolder();
            // fldEmpPopupCall starts at 0, so the Settings demo can show whether saving
            // ShowForCalls = true reaches the table. Scalar returns the identity as an object,
            // hence the cast.
            EmployeeID = (int)Scalar("INSERT INTO tblEmployees (fldFirstName, fldLastName, fldEmpPopupTodo, fldEmpPopupCall, fldEmpPopupSched, fldEmpPopupReview, fldEmpPopupProject, fldEmpPopupStatus, fldEmpPopupEstimate, fldDisplayBalloonsForNewEvents) " +
                "VALUES ('Example', @p0, 1, 0, 1, 1, 0, 1, 1, 0); SELECT CAST(SCOPE_IDENTITY() AS int)", Tag);
            // Stored as a string value before any demo runs, so every demo works as this employee.
            SecAttr.SetValue("EmployeeID", EmployeeID.ToString());
            Console.WriteLine("Employee " + EmployeeID + " is the current employee.");

            Settings();
            Sync();
            Mail();
            InstalledComponents();
            DataSet();
        }

        static void Settings()
        {
            Console.WriteLine("\n1. settingsManager");
            // Removes Settings.xml so the next constructor starts without the file; the result is
            // ignored, since on a first run there is nothing to remove.
            unlink(SettingsFile);
            settingsManager settings = new settingsManager();
            Console.WriteLine("   popups from tblEmployees: ToDos " + settings.ShowForToDos + ", Calls " + settings.ShowForCalls + ", Deadlines " + settings.ShowForDeadlines + ", GoToEvent " + settings.GoToEvent);
            Console.WriteLine("   Settings.xml was missing; defaults written: " + new FileInfo(SettingsFile).Exists + ", EnableOutlook " + settings.EnableOutlook + ", RemindersDelay " + settings.RemindersDelay);
            settings.EnableOutlook = true;
            settings.ScheduleCategory = "(none)";
            settings.ShowForCalls = true;
            settings.SaveSettings();
            // A fresh instance reads the settings again, so the line below shows what SaveSettings
            // stored rather than values held in memory.
            settings = new settingsManager();
            Console.WriteLine("   after SaveSettings: EnableOutlook " + settings.EnableOutlook + ", ScheduleCategory " + settings.ScheduleCategory + ", Calls popup " + settings.ShowForCalls +
                " (tblEmployees.fldEmpPopupCall = " + Scalar("SELECT fldEmpPopupCall FROM tblEmployees WHERE fldEmployeeID = @p0", EmployeeID) + ")");
        }

        static void Sync()
        {
            Console.WriteLine("\n2. ScheduleManager.Sync (one new Outlook appointment and one new tblSchedule row before each sync)");
            Outlook.Application outlook = new Outlook.Application();
            int n = 0;
            // Six rounds, one for each detail (Full, Simple) paired with each direction, so n runs
            // from 1 to 6.
            foreach (settingsManager.SyncDetail detail in new[] { settingsManager.SyncDetail.Full, settingsManager.SyncDetail.Simple })
                foreach (settingsManager.SyncDirection direction in new[] { settingsManager.SyncDirection.ToOutlookOnly, settingsManager.SyncDirection.FromOutlookOnly, settingsManager.SyncDirection.BothDirections })
                {
                    n++;
                    // Each round gets its own day, e.g. round 3 is at 09:00 three days from today,
                    // so its items stay apart from other rounds.
                    DateTime begin = DateTime.Today.AddDays(n).AddHours(9);
                    Outlook.AppointmentItem item = (Outlook.AppointmentItem)outlook.CreateItem(Outlook.OlItemType.olAppointmentItem);
                    item.Start = begin;
                    item.Duration = 45;
                    item.Subject = "Outlook " + n + " " + Tag;
                    item.Save();
                    // The tblSchedule row runs 13:00 to 14:00 on the same day as the 09:00 to
                    // 09:45 Outlook item. @p1 and @p2 fill both the datetime and the time columns,
                    // and the 1 h 0 min duration matches. The result of this INSERT is not used.
                    Scalar("INSERT INTO tblSchedule (fldScheduleEmployeeID, fldScheduleContactID, fldScheduleBegin, fldScheduleBeginTime, fldScheduleEnd, fldScheduleEndTime, fldScheduleDurationHr, fldScheduleDurationMin, fldDisplayAs, fldScheduleCompleted) " +
                        "VALUES (@p0, 0, @p1, @p1, @p2, @p2, 1, 0, @p3, 0)", EmployeeID, begin.AddHours(4), begin.AddHours(5), "Office Tools " + n + " " + Tag);
                    // This round's detail and direction are saved to Settings.xml before the
                    // ScheduleManager is built.
                    settingsManager settings = new settingsManager();
                    settings.ScheduleDetail = detail;
                    settings.OutlookDirection = direction;
                    settings.SaveSettings();
                    ScheduleManager manager = new ScheduleManager();
                    manager.Sync();
                    // Counts are taken after one sync and again after a second. Unchanged numbers
                    // mean the second sync left no net change in rows, mappings or items.
                    string first = Counts(outlook);
                    new ScheduleManager().Sync();
                    // PadRight(23) lines up the output; the longest label, Simple/FromOutlookOnly,
                    // is 22 characters.
                    Console.WriteLine("   " + (detail + "/" + direction).PadRight(23) + " after sync: " + first + "; after a second sync: " + Counts(outlook));
                }
            var list = new ScheduleManager().GetAppointments();
            // Distinct drops repeated subject and time pairs, and Take(4) keeps the line short.
            Console.WriteLine("   GetAppointments: " + list.Count + " appointments, e.g. " + string.Join(" | ", list.Select(a => a.Subject + " " + a.Begin.ToString("MM-dd HH:mm")).Distinct().Take(4)));
        }

        /// <summary>
        /// Counts this employee's tblSchedule and OLMappings rows, but every item in the default
        /// calendar, because the calendar is not filtered by employee.
        /// </summary>
        static string Counts(Outlook.Application outlook)
        {
            var calendar = outlook.GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar);
            return "tblSchedule " + Scalar("SELECT COUNT(*) FROM tblSchedule WHERE fldScheduleEmployeeID = @p0", EmployeeID) +
                ", OLMappings " + Scalar("SELECT COUNT(*) FROM OLMappings WHERE EmployeeID = @p0", EmployeeID) + ", calendar " + calendar.Items.Count;
        }

        static void Mail()
        {
            Console.WriteLine("\n3. EmailManager");
            // Tag keeps this address apart from the contacts of earlier runs.
            string address = "client" + Tag + "@example.com";
            int contactID = (int)Scalar("INSERT INTO tblContacts (fldCompanyName, fldEmailAddress) VALUES (@p0, @p1); SELECT CAST(SCOPE_IDENTITY() AS int)", "Client " + Tag, address);
            Outlook.Application outlook = new Outlook.Application();
            Outlook.NameSpace session = outlook.GetNamespace("MAPI");
            // The Outlook contact pairs a full name with the address; the second inbox mail gives
            // that name as its sender instead of the address.
            Outlook.ContactItem contact = (Outlook.ContactItem)outlook.CreateItem(Outlook.OlItemType.olContactItem);
            contact.FullName = "Client Person " + Tag;
            contact.Email1Address = address;
            contact.Save();
            // Three inbox mails follow: one from the address, one from the contact's name and one
            // from an unrelated sender, two of them unread. After them comes one sent mail to the
            // address.
            Deliver(outlook, session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox), "Invoice question", address, null, true, Outlook.OlImportance.olImportanceHigh);
            Deliver(outlook, session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox), "Meeting notes", contact.FullName, null, false, Outlook.OlImportance.olImportanceNormal);
            Deliver(outlook, session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox), "Newsletter", "news@elsewhere.example", null, true, Outlook.OlImportance.olImportanceLow);
            Deliver(outlook, session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail), "Re: Invoice question", null, address, false, Outlook.OlImportance.olImportanceNormal);

            EmailManager mail = new EmailManager();
            Console.WriteLine("   contact " + contactID + " (" + address + ")");
            foreach (Email e in mail.GetEmails())
                Console.WriteLine("   inbox: " + e.FileName + " -> contact " + e.ContactID);
            foreach (Email e in mail.GetSentItems())
                Console.WriteLine("   sent:  " + e.FileName + " -> contact " + e.ContactID + ", SentItem " + e.SentItem);
            foreach (EmailAlert a in mail.GetUnread())
                Console.WriteLine("   unread: '" + a.Subject + "' from " + a.From + ", priority " + a.Priority + ", contact " + a.ContactID + " " + a.EventFrom);
            var inbox = mail.GetEmails();
            // Indexing the first inbox mail requires GetEmails to return at least one mail.
            Email first = mail.GetEmail(inbox[0].EntryID);
            Console.WriteLine("   GetEmail(" + first.EntryID + "): " + first.FileName + " -> contact " + first.ContactID);
            // GetEmails also accepts the EntryIDs joined into one comma-separated string.
            foreach (Email e in mail.GetEmails(string.Join(",", inbox.Select(e => e.EntryID))))
                Console.WriteLine("   GetEmails(list): " + e.FileName + " -> contact " + e.ContactID);
            foreach (Outlook.MailItem m in session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail).Items)
            {
                Email sent = mail.GetSentItem(m);
                Console.WriteLine("   GetSentItem: " + sent.FileName + " -> contact " + sent.ContactID + ", SentItem " + sent.SentItem);
            }
            // ClearInbox runs after every lookup by EntryID above; the counts before and after,
            // and the count of the sync folder, are printed.
            Console.WriteLine("   inbox holds " + mail.GetEmailCount() + " mails; ClearInbox...");
            mail.ClearInbox();
            Console.WriteLine("   inbox holds " + mail.GetEmailCount() + ", Inbox\\" + mail.GetSyncFolder().Name + " holds " + mail.GetSyncFolder().Items.Count);
            mail.CreateEmail(address, "Follow-up " + Tag, "Dear client,");
            // The new mail is read back from the active inspector.
            Outlook.MailItem opened = (Outlook.MailItem)outlook.ActiveInspector().CurrentItem;
            Console.WriteLine("   CreateEmail opened a new mail: '" + opened.Subject + "' / '" + opened.Body + "'");
        }

        // Puts a mail in a folder, as delivery or sending would.
        static void Deliver(Outlook.Application outlook, Outlook.MAPIFolder folder, string subject, string from, string to, bool unread, Outlook.OlImportance importance)
        {
            Outlook.MailItem m = (Outlook.MailItem)outlook.CreateItem(Outlook.OlItemType.olMailItem);
            m.Subject = subject + " " + Tag;
            m.Body = "Text of " + subject;
            m.SenderEmailAddress = from;
            m.To = to;
            // SentOn is five minutes before ReceivedTime, as for a delivered mail. Either from or
            // to may be null, because each mail sets only the side that applies.
            m.SentOn = DateTime.Now.AddMinutes(-5);
            m.ReceivedTime = DateTime.Now;
            m.UnRead = unread;
            m.Importance = importance;
            m.Move(folder);
        }

        static void InstalledComponents()
        {
            Console.WriteLine("\n4. Utilities (HKLM\\Software\\Microsoft\\Windows\\CurrentVersion\\Uninstall) and RegistryKeys");
            Utilities utilities = new Utilities();
            Console.WriteLine("   SupportSoft " + utilities.IsSupportSoftInstalled + ", Office 2003 SP3 " + utilities.IsOfficeSP3Installed +
                ", its hotfix " + utilities.IsOfficeSP3HotfixInstalled + ", Access 2003 Runtime " + utilities.IsAccessRuntimeInstalled);
            RegistryKeys keys = new RegistryKeys();
            Console.WriteLine("   RegistryKeys: " + keys.SoundRegistry() + ", " + keys.SecurityRegistry() + ", " + keys.RunRegistry());
            Console.WriteLine("   SetWinFirewallException is not run: it creates the firewall's COM objects by CLSID, which aborts Mono.");
        }

        static void DataSet()
        {
            Console.WriteLine("\n5. OfficeToolsProDataSet");
            OfficeToolsProDataSet ds = new OfficeToolsProDataSet();
            // The arguments follow the column order of tblCurrentEvents; the event's key is not
            // passed but is read back from the added row.
            OfficeToolsProDataSet.tblCurrentEventsRow ev = ds.tblCurrentEvents.AddtblCurrentEventsRow(DateTime.Today, DateTime.Now, "Call back", "", 1, 2, 10, "Client", false, 3,
                "Client", DateTime.Now, DateTime.Today, EmployeeID, 0, 0, 0, 0, false, null, true, false, 0, true);
            // NewRow goes through NewRowFromBuilder, so the result is a tblEmployeesRow and the
            // as-cast does not yield null.
            OfficeToolsProDataSet.tblEmployeesRow emp = ds.tblEmployees.NewRow() as OfficeToolsProDataSet.tblEmployeesRow;
            // Columns are set by name here, and fldSuperAdmin is set through its typed property.
            emp["fldEmployeeID"] = EmployeeID;
            emp["fldFirstName"] = "Example";
            emp["fldCurrent"] = true;
            emp["fldCurrentlyLoggedIn"] = true;
            emp.fldSuperAdmin = true;
            // Once added, the row can be found by FindByfldEmployeeID below.
            ds.tblEmployees.AddtblEmployeesRow(emp);
            int eventID = (int)ev["fldEventID"];
            Console.WriteLine("   tables " + ds.Tables.Count + " (" + ds.tblCurrentEvents.Columns.Count + " and " + ds.tblEmployees.Columns.Count + " columns)");
            Console.WriteLine("   FindByfldEventID(" + eventID + "): '" + ds.tblCurrentEvents.FindByfldEventID(eventID)["fldDesc"] + "'; FindByfldEmployeeID(" + EmployeeID + "): " +
                ds.tblEmployees.FindByfldEmployeeID(EmployeeID)["fldFirstName"] + ", SuperAdmin " + ds.tblEmployees.FindByfldEmployeeID(EmployeeID).fldSuperAdmin);
        }

        // The install folder C:\Program Files\Office Tools, where settingsManager keeps Settings.xml. Under Mono that is a
        // file in the current folder whose name holds the backslashes, which FileInfo.Exists looks for; with MONO_IOMAP the
        // file is opened as C:/Program Files/Office Tools/Settings.xml, so that path is made a link to the first.
        const string SettingsFile = @"C:\Program Files\Office Tools\Settings.xml";

        /// <summary>
        /// Creates the real folder and points its Settings.xml at the backslash-named file in the
        /// current folder. The link target is relative to the link's folder, which lies three
        /// levels below the current folder. symlink fails when the link is left from an earlier
        /// run, and the result is ignored.
        /// </summary>
        static void InstallFolder()
        {
            Directory.CreateDirectory("C:/Program Files/Office Tools");
            symlink(@"../../../" + SettingsFile, "C:/Program Files/Office Tools/Settings.xml");
        }

        /// <summary>
        /// These libc calls work only on Unix-like systems, such as under Mono.
        /// </summary>
        [DllImport("libc")]
        static extern int symlink(string target, string linkpath);

        [DllImport("libc")]
        static extern int unlink(string path);

        /// <summary>
        /// Opens a new connection for each statement from the SecAttr values (server\instance,
        /// database, user and password). It returns the first column of the first row, or null when
        /// there is no row.
        /// </summary>
        static object Scalar(string sql, params object[] values)
        {
            using (SqlConnection connection = new SqlConnection("Data Source=" + SecAttr.GetValue("SQLServer") + @"\" + SecAttr.GetValue("Instance") + ";Initial Catalog=" + SecAttr.GetValue("Database") +
                ";User ID=" + SecAttr.GetValue("SQLUser") + ";Password=" + SecAttr.GetValue("SQLPass")))
            using (SqlCommand command = new SqlCommand(sql, connection))
            {
                // Arguments bind by position: Scalar(sql, 5, "x") sets @p0 = 5 and @p1 = "x".
                for (int i = 0; i < values.Length; i++)
                    command.Parameters.AddWithValue("@p" + i, values[i]);
                connection.Open();
                return command.ExecuteScalar();
            }
        }
    }
}
