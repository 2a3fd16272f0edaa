/*
 * Exercises the Outlook and SQL Server side of the programs through their own classes:
 * settingsManager, ScheduleManager, EmailManager, Utilities and the typed OfficeToolsProDataSet.
 * The constructor points the registry at the test database, creates one employee row for the whole
 * run, and links the Settings.xml the program reads to a file the tests can remove. Tests seed
 * rows with Sql and items with NewOutlookAppointment or Deliver, run the program code, then check
 * both sides. Sync saves settings before every ScheduleManager run, because each new manager reads
 * them when it is created.
 */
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
using Xunit;
using Outlook = Microsoft.Office.Interop.Outlook;
using Detail = SettingsManager.settingsManager.SyncDetail;
using Direction = SettingsManager.settingsManager.SyncDirection;

// The tests share one employee, the Outlook session and Settings.xml.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class EventManagerTests
{
    const string SettingsFile = @"C:\Program Files\Office Tools\Settings.xml";
    /// <summary>
    /// Eight hex characters of a fresh GUID go into every subject, name and address, so a query by
    /// fldDisplayAs or an Outlook search matches only items this run made.
    /// </summary>
    static readonly string Tag = Guid.NewGuid().ToString("N").Substring(0, 8);
    /// <summary>
    /// Held open for the whole run; Sql builds its connection string from this key, so the values
    /// set in the constructor decide which server every query reaches.
    /// </summary>
    static readonly RegistryKey SecAttr = Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr");
    static readonly Outlook.Application App = new Outlook.Application();
    static readonly Outlook.NameSpace Session = App.GetNamespace("MAPI");
    /// <summary>
    /// Static, so it survives the new class instance xUnit makes for each test; zero means no
    /// employee row has been inserted yet.
    /// </summary>
    static int EmployeeID;

    public EventManagerTests()
    {
        SecAttr.SetValue("SQLServer", "127.0.0.1,14330");
        SecAttr.SetValue("Database", "OfficeToolsPro");
        // Runs only for the first test; later tests reuse the same row, which is safe only because
        // parallel runs are turned off for the assembly.
        if (EmployeeID == 0)
            EmployeeID = (int)Sql("INSERT INTO tblEmployees (fldFirstName, fldLastName) VALUES ('Test', @p0); SELECT CAST(SCOPE_IDENTITY() AS int)", Tag);
        SecAttr.SetValue("EmployeeID", EmployeeID.ToString());
        // The install folder of Settings.xml, as the example's InstallFolder makes it.
        Directory.CreateDirectory("C:/Program Files/Office Tools");
        // The link is relative to its own folder, which is three levels deep, so ../../../ leads
        // back to the working directory and names SettingsFile there; on a POSIX file system its
        // backslashes are plain characters, making it one file name.
        symlink(@"../../../" + SettingsFile, "C:/Program Files/Office Tools/Settings.xml");
    }

    [Fact]
    public void SettingsComeFromTblEmployeesAndSettingsXmlAndAreSavedToBoth()
    {
        // The popup flags are set in the employee row first, so the assertions below show that
        // settingsManager takes ShowForCalls and ShowForToDos from tblEmployees.
        Sql("UPDATE tblEmployees SET fldEmpPopupCall = 0, fldEmpPopupTodo = 1 WHERE fldEmployeeID = @p0", EmployeeID);
        // Removes the file the link points to; the next assertion expects settingsManager to write
        // a new Settings.xml when it finds none.
        unlink(SettingsFile);
        settingsManager settings = new settingsManager();
        Assert.False(settings.ShowForCalls);
        Assert.True(settings.ShowForToDos);
        Assert.True(new FileInfo(SettingsFile).Exists);

        settings.EnableOutlook = true;
        settings.OutlookDirection = Direction.FromOutlookOnly;
        settings.ShowForCalls = true;
        settings.SaveSettings();
        // A fresh instance reads everything back, so the checks below see what SaveSettings
        // stored, not fields kept in memory.
        settings = new settingsManager();
        Assert.True(settings.EnableOutlook);
        Assert.Equal(Direction.FromOutlookOnly, settings.OutlookDirection);
        // The bit column comes back as a boxed bool, which is why it is compared with true.
        Assert.Equal(true, Sql("SELECT fldEmpPopupCall FROM tblEmployees WHERE fldEmployeeID = @p0", EmployeeID));
    }

    [Fact]
    public void FullSyncBothWaysCopiesNewAppointmentsOnce()
    {
        // The appointment names a firm that has no alternate contacts or family; the second row was never marked (completed is null).
        int firmID = (int)Sql("INSERT INTO tblContacts (fldCompanyName) VALUES (@p0); SELECT CAST(SCOPE_IDENTITY() AS int)", "Firm " + Tag);
        // Companies carries the firm name; the check on fldScheduleContactID below expects the
        // sync to turn that name into the firm's contact ID.
        NewOutlookAppointment("Outlook " + Tag, DateTime.Today.AddHours(9), "Firm " + Tag);
        int scheduleID = NewScheduleRow("Office " + Tag, DateTime.Today.AddHours(14));
        // NewScheduleRow runs first and gives the ID; the row's completed flag is then set to
        // NULL.
        Sql("UPDATE tblSchedule SET fldScheduleCompleted = NULL WHERE fldScheduleID = @p0", NewScheduleRow("Unmarked " + Tag, DateTime.Today.AddHours(16)));
        Sync(Detail.Full, Direction.BothDirections);
        // The second identical sync must not add anything, which the counts of 1 below check.
        Sync(Detail.Full, Direction.BothDirections);

        Assert.Equal(1, Count("SELECT COUNT(*) FROM tblSchedule WHERE fldScheduleEmployeeID = @p0 AND fldDisplayAs = @p1", EmployeeID, "Outlook " + Tag));
        Assert.Equal(firmID, Sql("SELECT fldScheduleContactID FROM tblSchedule WHERE fldScheduleEmployeeID = @p0 AND fldDisplayAs = @p1", EmployeeID, "Outlook " + Tag));
        Assert.Single(Calendar(), a => a.Subject == "Unmarked " + Tag);
        Outlook.AppointmentItem copy = Calendar().Single(a => a.Subject == "Office " + Tag);
        // BillingInformation carries the tblSchedule ID of the row an Outlook copy came from.
        Assert.Equal(scheduleID.ToString(), copy.BillingInformation);
        // The row spans one hour, so the copy lasts 60 minutes.
        Assert.Equal(60, copy.Duration);
        // OLMappings links the schedule ID to the Outlook EntryID, with ItemType 2 for these rows.
        Assert.Equal(1, Count("SELECT COUNT(*) FROM OLMappings WHERE ItemType = 2 AND ItemID = @p0 AND EntryID = @p1", scheduleID, copy.EntryID));

        // GetAppointments merges both sides: the Outlook item by subject and start, the copied row
        // by both its IDs.
        var merged = new ScheduleManager().GetAppointments();
        Assert.Contains(merged, a => a.Subject == "Outlook " + Tag && a.Begin == DateTime.Today.AddHours(9));
        Assert.Contains(merged, a => a.ScheduleID == scheduleID && a.EntryID == copy.EntryID);
    }

    [Fact]
    public void OneWaySyncLeavesTheOtherSideAloneAndSimpleDetailUpdatesMappedItems()
    {
        NewOutlookAppointment("Outlook only " + Tag, DateTime.Today.AddDays(1).AddHours(9));
        int scheduleID = NewScheduleRow("Moved " + Tag, DateTime.Today.AddDays(1).AddHours(14));
        // ToOutlookOnly copies the new row out but must not bring the Outlook-only appointment in,
        // hence the count of 0.
        Sync(Detail.Full, Direction.ToOutlookOnly);
        Assert.Equal(0, Count("SELECT COUNT(*) FROM tblSchedule WHERE fldScheduleEmployeeID = @p0 AND fldDisplayAs = @p1", EmployeeID, "Outlook only " + Tag));

        Outlook.AppointmentItem copy = Calendar().Single(a => a.Subject == "Moved " + Tag);
        copy.Start = DateTime.Today.AddDays(2).AddHours(8);
        copy.Save();
        // After the copy is moved in Outlook, a Simple sync from Outlook is expected both to
        // import the Outlook-only item and to write the new start back to the mapped row, without
        // duplicating it.
        Sync(Detail.Simple, Direction.FromOutlookOnly);
        Assert.Equal(1, Count("SELECT COUNT(*) FROM tblSchedule WHERE fldScheduleEmployeeID = @p0 AND fldDisplayAs = @p1", EmployeeID, "Outlook only " + Tag));
        Assert.Equal(DateTime.Today.AddDays(2).AddHours(8), Sql("SELECT fldScheduleBegin FROM tblSchedule WHERE fldScheduleID = @p0", scheduleID));
        Assert.Equal(1, Count("SELECT COUNT(*) FROM tblSchedule WHERE fldScheduleEmployeeID = @p0 AND fldDisplayAs = @p1", EmployeeID, "Moved " + Tag));
    }

    [Fact]
    public void EmailManagerReadsMailForContactsMovesTheInboxAndOpensANewMail()
    {
        string address = "client" + Tag + "@example.com";
        int contactID = (int)Sql("INSERT INTO tblContacts (fldCompanyName, fldEmailAddress) VALUES (@p0, @p1); SELECT CAST(SCOPE_IDENTITY() AS int)", "Client " + Tag, address);
        Outlook.ContactItem contact = (Outlook.ContactItem)App.CreateItem(Outlook.OlItemType.olContactItem);
        contact.FullName = "Client Person " + Tag;
        contact.Email1Address = address;
        contact.Save();
        Outlook.MAPIFolder inbox = Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox);
        // Three inbox mails: one matched by address, one by sender name, one from nobody known;
        // each has its own read state and importance.
        Deliver(inbox, "By address", address, null, true, Outlook.OlImportance.olImportanceHigh);
        Deliver(inbox, "By name", contact.FullName, null, false, Outlook.OlImportance.olImportanceNormal);
        Deliver(inbox, "Unknown", "nobody" + Tag + "@elsewhere.example", null, true, Outlook.OlImportance.olImportanceLow);
        Deliver(Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail), "Reply", null, address, false, Outlook.OlImportance.olImportanceNormal);

        EmailManager mail = new EmailManager();
        // Only the two matched mails are returned, in delivery order.
        Assert.Equal(new[] { contactID, contactID }, mail.GetEmails().Select(e => e.ContactID));
        // For sent items Notes holds the subject, while GetEmail fills Notes from the body, as the
        // check further down shows.
        Email sent = mail.GetSentItems().Single(e => e.Notes == "Reply " + Tag);
        Assert.True(sent.SentItem);
        Assert.Equal(contactID, sent.ContactID);
        var unread = mail.GetUnread();
        // Importance maps to priority: high gives 1 and low gives 5; the read mail is not listed.
        Assert.Equal(new[] { 1, 5 }, unread.Select(a => a.Priority));
        Assert.Equal(new[] { contactID, 0 }, unread.Select(a => a.ContactID));
        Assert.Equal("Client " + Tag, unread[0].EventFrom);
        // Entry IDs of every inbox mail, comma-joined in inbox order; index 1 is the By name mail.
        string ids = string.Join(",", inbox.Items.Cast<Outlook.MailItem>().Select(m => m.EntryID));
        var alerts = mail.GetNewEmailAlert(ids);
        Assert.Equal(unread.Select(a => a.EntryID), alerts.Select(a => a.EntryID));
        // By entry ID every mail is read, matched or not.
        Assert.Equal(new[] { contactID, contactID, 0 }, mail.GetEmails(ids).Select(e => e.ContactID));
        Assert.Equal("By name", mail.GetEmail(ids.Split(',')[1]).Notes);
        Outlook.MailItem reply = Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail).Items.Cast<Outlook.MailItem>().Single(m => m.Subject == "Reply " + Tag);
        Assert.Equal(contactID, mail.GetSentItem(reply).ContactID);

        // ClearInbox leaves the inbox empty, and all three mails turn up in the sync folder.
        mail.ClearInbox();
        Assert.Equal(0, mail.GetEmailCount());
        Assert.Equal(3, mail.GetSyncFolder().Items.Count);
        mail.CreateEmail(address, "Follow-up " + Tag, "Hello");
        Assert.Equal("Follow-up " + Tag, ((Outlook.MailItem)App.ActiveInspector().CurrentItem).Subject);
    }

    [Fact]
    public void UtilitiesFindsInstalledComponentsInTheUninstallKey()
    {
        string key = @"Software\Microsoft\Windows\CurrentVersion\Uninstall\";
        // Utilities is expected to scan the DisplayName of each Uninstall subkey; the finally
        // block removes both keys even when an assertion fails.
        Registry.LocalMachine.CreateSubKey(key + "SP3" + Tag).SetValue("DisplayName", "Microsoft Office 2003 Service Pack 3");
        Registry.LocalMachine.CreateSubKey(key + "Access" + Tag).SetValue("DisplayName", "Microsoft Office Access 2003 Runtime");
        try
        {
            Utilities utilities = new Utilities();
            Assert.True(utilities.IsOfficeSP3Installed);
            Assert.True(utilities.IsAccessRuntimeInstalled);
            Assert.False(utilities.IsOfficeSP3HotfixInstalled);
        }
        finally
        {
            Registry.LocalMachine.DeleteSubKey(key + "SP3" + Tag);
            Registry.LocalMachine.DeleteSubKey(key + "Access" + Tag);
        }
    }

    [Fact]
    public void DataSetHoldsAndFindsTypedRowsOfBothTables()
    {
        OfficeToolsProDataSet ds = new OfficeToolsProDataSet();
        // fldEventID is not passed; it is read back from the row through the indexer and used for
        // the lookup.
        OfficeToolsProDataSet.tblCurrentEventsRow ev = ds.tblCurrentEvents.AddtblCurrentEventsRow(DateTime.Today, DateTime.Now, "Call back", "", 1, 2, 10, "Client", false, 3,
            "Client", DateTime.Now, DateTime.Today, 7, 0, 0, 0, 0, false, null, true, false, 0, true);
        OfficeToolsProDataSet.tblEmployeesRow emp = (OfficeToolsProDataSet.tblEmployeesRow)ds.tblEmployees.NewRow();
        emp["fldEmployeeID"] = 7;
        emp["fldCurrent"] = true;
        emp["fldCurrentlyLoggedIn"] = false;
        emp.fldSuperAdmin = true;
        ds.tblEmployees.AddtblEmployeesRow(emp);
        Assert.Same(ev, ds.tblCurrentEvents.FindByfldEventID((int)ev["fldEventID"]));
        Assert.True(ds.tblEmployees.FindByfldEmployeeID(7).fldSuperAdmin);
    }

    /// <summary>
    /// Saving first matters: ScheduleManager reads the direction and detail when it is created.
    /// </summary>
    static void Sync(Detail detail, Direction direction)
    {
        settingsManager settings = new settingsManager();
        settings.EnableOutlook = true;
        settings.ScheduleDetail = detail;
        settings.OutlookDirection = direction;
        settings.SaveSettings();
        new ScheduleManager().Sync();
    }

    /// <summary>
    /// Each appointment lasts 30 minutes; companies stays null unless given.
    /// </summary>
    static void NewOutlookAppointment(string subject, DateTime start, string companies = null)
    {
        Outlook.AppointmentItem item = (Outlook.AppointmentItem)App.CreateItem(Outlook.OlItemType.olAppointmentItem);
        item.Start = start;
        item.Duration = 30;
        item.Subject = subject;
        item.Companies = companies;
        item.Save();
    }

    static int NewScheduleRow(string displayAs, DateTime begin)
    {
        // One-hour row with no contact and not completed; @p1 and @p2 fill both the date and the
        // time columns.
        return (int)Sql("INSERT INTO tblSchedule (fldScheduleEmployeeID, fldScheduleContactID, fldScheduleBegin, fldScheduleBeginTime, fldScheduleEnd, fldScheduleEndTime, fldScheduleDurationHr, fldScheduleDurationMin, fldDisplayAs, fldScheduleCompleted) " +
            "VALUES (@p0, 0, @p1, @p1, @p2, @p2, 1, 0, @p3, 0); SELECT CAST(SCOPE_IDENTITY() AS int)", EmployeeID, begin, begin.AddHours(1), displayAs);
    }

    static Outlook.AppointmentItem[] Calendar()
    {
        // Copied into an array, so later changes in Outlook do not alter what a test is looking
        // at; Cast throws if an item is not an appointment.
        return Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Items.Cast<Outlook.AppointmentItem>().ToArray();
    }

    static void Deliver(Outlook.MAPIFolder folder, string subject, string from, string to, bool unread, Outlook.OlImportance importance)
    {
        Outlook.MailItem m = (Outlook.MailItem)App.CreateItem(Outlook.OlItemType.olMailItem);
        m.Subject = subject + " " + Tag;
        m.Body = subject;
        m.SenderEmailAddress = from;
        m.To = to;
        m.SentOn = DateTime.Now;
        m.UnRead = unread;
        m.Importance = importance;
        // Moving the new item is what places it in the given folder.
        m.Move(folder);
    }

    [DllImport("libc")]
    static extern int symlink(string target, string linkpath);

    [DllImport("libc")]
    static extern int unlink(string path);

    static int Count(string sql, params object[] values)
    {
        // COUNT(*) comes back as an object, so it is converted here.
        return Convert.ToInt32(Sql(sql, values));
    }

    static object Sql(string sql, params object[] values)
    {
        // SQLUser and SQLPass fall back to defaults when the key lacks them.
        using (SqlConnection connection = new SqlConnection("Data Source=" + SecAttr.GetValue("SQLServer") + ";Initial Catalog=" + SecAttr.GetValue("Database") +
            ";User ID=" + SecAttr.GetValue("SQLUser", "sa") + ";Password=" + SecAttr.GetValue("SQLPass", "")))
        using (SqlCommand command = new SqlCommand(sql, connection))
        {
            for (int i = 0; i < values.Length; i++)
                command.Parameters.AddWithValue("@p" + i, values[i]);
            connection.Open();
            return command.ExecuteScalar();
        }
    }
}
