/*
 * Carries one calendar appointment between Outlook and tblSchedule. SaveToOfficeTools finds the
 * target row through OLMappings, inserts or updates tblSchedule, and then records the mapping.
 * SaveToOutlook opens or creates the Outlook item, writes the fields into it, and maps it when its
 * EntryID is new. Both sides go through Map, which replaces any mapping that shares the row or the
 * Outlook item, so that each keeps one pairing per employee. TimeOfDay and Param shape values for
 * the SQL parameters.
 */
namespace Schedulizer
{
    using System;
    using System.Data.SqlClient;
    using Microsoft.Office.Interop.Outlook;

    // An appointment of the calendar sync, read from Outlook or from tblSchedule. OLMappings rows of ItemType 2
    // tie a tblSchedule row (ItemID) to the Outlook appointment (EntryID) of an employee.
    public class Appointment
    {
        public DateTime Begin { get; set; }
        public DateTime End { get; set; }
        public DateTime ReminderDateTime { get; set; }
        public int Duration { get; set; }
        public int ContactID { get; set; }
        public int ScheduleID { get; set; }
        public string Notes { get; set; }
        public string Subject { get; set; }
        public string EntryID { get; set; }
        public bool Completed { get; set; }

        // Writes the appointment to tblSchedule: a new row, or the row it came from or is mapped to; then maps its Outlook item to that row.
        public void SaveToOfficeTools()
        {
            // The current employee scopes the OLMappings lookup, the mapping and the inserted row.
            int employeeID = new BusinessLayer.Employee().EmployeeID;
            DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
            bool mapped = false;
            SqlDataReader reader;
            // Without an EntryID there is no Outlook item, so there is nothing to look up or to
            // map.
            if (!string.IsNullOrEmpty(EntryID))
            {
                reader = manager.GetDataSet("SELECT ItemID FROM OLMappings WHERE ItemType = 2 AND EmployeeID = @EmployeeID AND EntryID = @EntryID",
                    Param("@EmployeeID", employeeID), Param("@EntryID", EntryID));
                mapped = reader.Read();
                // A ScheduleID already set wins over the mapped row; the mapping fills it only
                // when it is 0.
                if (mapped && ScheduleID == 0)
                    ScheduleID = (int)reader["ItemID"];
                reader.Close();
            }
            // The subject of an appointment made here reads "Company ~ DisplayAs" in Outlook.
            string displayAs = (Subject ?? "").Contains("~") ? Subject.Split('~')[1].Trim() : (Subject ?? "").Trim();
            // Duration is in minutes and is split in two, so 135 gives @DurationHr 2 and
            // @DurationMin 15. An unset reminder (MinValue) is stored as NULL.
            SqlParameter[] values = {
                Param("@Date", Begin.Date), Param("@Time", TimeOfDay(Begin)), Param("@Begin", Begin), Param("@BeginTime", TimeOfDay(Begin)),
                Param("@End", End), Param("@EndTime", TimeOfDay(End)), Param("@DurationHr", Duration / 60), Param("@DurationMin", Duration % 60),
                Param("@Notes", Notes), Param("@DisplayAs", displayAs),
                Param("@ReminderTime", ReminderDateTime == DateTime.MinValue ? null : (object)ReminderDateTime),
                Param("@EmployeeID", employeeID), Param("@ContactID", ContactID), Param("@Completed", Completed), Param("@ScheduleID", ScheduleID) };
            // A ScheduleID of 0 means no row exists yet. The INSERT returns the new identity,
            // which becomes ScheduleID and later the ItemID of the mapping.
            if (ScheduleID == 0)
            {
                reader = manager.GetDataSet("INSERT INTO tblSchedule (fldScheduleEmployeeID, fldScheduleContactID, fldScheduleDate, fldScheduleTime, fldScheduleBegin, fldScheduleBeginTime, fldScheduleEnd, fldScheduleEndTime, fldScheduleDurationHr, fldScheduleDurationMin, fldScheduleNotes, fldDisplayAs, fldScheduleReminderTime, fldScheduleCompleted) " +
                    "VALUES (@EmployeeID, @ContactID, @Date, @Time, @Begin, @BeginTime, @End, @EndTime, @DurationHr, @DurationMin, @Notes, @DisplayAs, @ReminderTime, @Completed); SELECT CAST(SCOPE_IDENTITY() AS int) AS fldScheduleID", values);
                reader.Read();
                ScheduleID = (int)reader["fldScheduleID"];
            }
            else
            {
                // The update leaves the employee, the contact and the completed flag of the row as
                // they are.
                reader = manager.GetDataSet("UPDATE tblSchedule SET fldScheduleDate = @Date, fldScheduleTime = @Time, fldScheduleBegin = @Begin, fldScheduleBeginTime = @BeginTime, fldScheduleEnd = @End, fldScheduleEndTime = @EndTime, " +
                    "fldScheduleDurationHr = @DurationHr, fldScheduleDurationMin = @DurationMin, fldScheduleNotes = @Notes, fldDisplayAs = @DisplayAs, fldScheduleReminderTime = @ReminderTime WHERE fldScheduleID = @ScheduleID", values);
            }
            reader.Close();
            // A mapping found at the start already ties this EntryID to a row, so only an unmapped
            // item is mapped here.
            if (!mapped && !string.IsNullOrEmpty(EntryID))
                Map(manager, employeeID);
            manager.Disconnect();
        }

        // Writes the appointment to the Outlook calendar: into the item it is mapped to, or a new item that is then mapped to its tblSchedule row.
        public void SaveToOutlook()
        {
            Application application = new Application();
            NameSpace session = application.GetNamespace("MAPI");
            AppointmentItem item;
            // With no EntryID a new item is made; otherwise the item is fetched from the store of
            // the default calendar.
            if (string.IsNullOrEmpty(EntryID))
                item = (AppointmentItem)application.CreateItem(OlItemType.olAppointmentItem);
            else
                item = (AppointmentItem)session.GetItemFromID(EntryID, session.GetDefaultFolder(OlDefaultFolders.olFolderCalendar).StoreID);
            item.Start = Begin;
            item.End = End;
            item.Subject = Subject;
            item.Body = Notes;
            // BillingInformation carries the tblSchedule ID on the Outlook side.
            item.BillingInformation = ScheduleID.ToString();
            if (ReminderDateTime != DateTime.MinValue)
                item.ReminderMinutesBeforeStart = (int)(Begin - ReminderDateTime).TotalMinutes;
            item.Save();
            // A new item gets its EntryID on Save. The mapping then uses the current ScheduleID,
            // which is still 0 if the appointment was never written to tblSchedule.
            if (item.EntryID != EntryID)
            {
                EntryID = item.EntryID;
                DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
                Map(manager, new BusinessLayer.Employee().EmployeeID);
                manager.Disconnect();
            }
        }

        /// <summary>
        /// Deletes each mapping of this employee that shares the row or the Outlook item, then
        /// inserts one, so neither side keeps a stale pairing.
        /// </summary>
        private void Map(DataAccessLayer.databaseManager manager, int employeeID)
        {
            manager.GetDataSet("DELETE FROM OLMappings WHERE ItemType = 2 AND EmployeeID = @EmployeeID AND (ItemID = @ItemID OR EntryID = @EntryID); " +
                "INSERT INTO OLMappings (ItemType, ItemID, EmployeeID, EntryID) VALUES (2, @ItemID, @EmployeeID, @EntryID)",
                Param("@EmployeeID", employeeID), Param("@ItemID", ScheduleID), Param("@EntryID", EntryID)).Close();
        }

        // Times of day are stored on the 12/30/1899 base date.
        private static DateTime TimeOfDay(DateTime value)
        {
            // The date and the seconds are dropped: 14:35:50 on any day becomes 12/30/1899
            // 14:35:00.
            return new DateTime(1899, 12, 30, value.Hour, value.Minute, 0);
        }

        private static SqlParameter Param(string name, object value)
        {
            // A null value becomes DBNull, so the column is written as NULL.
            return new SqlParameter(name, value ?? DBNull.Value);
        }
    }
}
