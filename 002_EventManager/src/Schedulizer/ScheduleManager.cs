namespace Schedulizer {
    using System;
    using System.Collections.Generic;
    using System.Data.SqlClient;
    using Microsoft.Office.Interop.Outlook;
    using Schedulizer;
    using AppointmentItem = Microsoft.Office.Interop.Outlook.AppointmentItem;
    using Exception = System.Exception;
    using Microsoft.Win32;
    using SettingsManager;

	public class ScheduleManager
	{
		SqlConnection conn = new SqlConnection();
		ModifyRegistry registry = new ModifyRegistry();
		string ConnString;

		List<Schedulizer.Appointment> _AppointmentList = new List<Schedulizer.Appointment>();
		public List<Appointment> AppointmentList
		{
			get { return _AppointmentList; }
			set { _AppointmentList = value; }
		}

		settingsManager settings = new settingsManager();

		public void Sync()
		{
			settingsManager manager = new settingsManager();
			if (manager.EnableOutlook)
			{
				switch (manager.ScheduleDetail)
				{
					case SettingsManager.settingsManager.SyncDetail.Full:
					switch (manager.OutlookDirection)
					{
						case SettingsManager.settingsManager.SyncDirection.ToOutlookOnly:
						GetNewOfficeToolsAppointments();
						return;

						case SettingsManager.settingsManager.SyncDirection.FromOutlookOnly:
						GetNewOutlookAppointments();
						return;

						case SettingsManager.settingsManager.SyncDirection.BothDirections:
						GetNewOfficeToolsAppointments();
						GetNewOutlookAppointments();
						return;
					}
					return;

					case SettingsManager.settingsManager.SyncDetail.Simple:
					switch (manager.OutlookDirection)
					{
						case SettingsManager.settingsManager.SyncDirection.ToOutlookOnly:
						GetOfficeToolsAppointments();
						return;

						case SettingsManager.settingsManager.SyncDirection.FromOutlookOnly:
						GetOutlookAppointments();
						return;

						case SettingsManager.settingsManager.SyncDirection.BothDirections:
						GetOfficeToolsAppointments();
						GetOutlookAppointments();
						return;
					}
					return;
				}
			}
		}

		public List<Appointment> GetAppointments()
		{
			ClearList();
			GetOutlookAppointments();
			GetOfficeToolsAppointments();
			return AppointmentList;
		}

		public void ClearList()
		{
			AppointmentList.Clear();
		}

		private void GetOutlookAppointments()
		{
			Microsoft.Office.Interop.Outlook.Application application = new Microsoft.Office.Interop.Outlook.Application();
			Microsoft.Office.Interop.Outlook.MAPIFolder defaultFolder = application.GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderCalendar);
			Appointment item;
			int itemCount = 0;
			try
			{
				foreach (object folderItem in defaultFolder.Items)
				{
					try
					{
						AppointmentItem appt = (AppointmentItem)folderItem;
						itemCount++;
						if (itemCount == 50)
						{
							itemCount = 0;
							GC.Collect();
						}
						item = new Appointment();
						item.Begin = appt.Start;
						item.Duration = appt.Duration;
						item.End = appt.End;
						item.Notes = (string)nz(appt.Body, "");
						string subject = (string)nz(appt.Subject, "");
						if (subject.Contains("~"))
						{
							item.Subject = subject.Split("~".ToCharArray())[1];
						}
						else
						{
							item.Subject = subject;
						}
						item.ContactID = this.GetContactID(appt);
						item.EntryID = appt.EntryID;
						try
						{
							item.ScheduleID = int.Parse((string)nz(appt.BillingInformation, 0));
						}
						catch (Exception)
						{
							item.ScheduleID = 0;
						}
						item.ReminderDateTime = appt.Start.AddMinutes(-1 * appt.ReminderMinutesBeforeStart);
						OutlookApp app2 = new OutlookApp();
						if (app2.Version == 12)
						{
							if (settings.ScheduleCategory.Contains("(none)") || (settings.ScheduleCategory == ""))
							{
								AppointmentList.Add(item);
							}
							else if ((appt.Categories != null) && appt.Categories.Contains(settings.ScheduleCategory))
							{
								AppointmentList.Add(item);
							}
						}
						else
						{
							AppointmentList.Add(item);
						}
					}
					catch (Exception)
					{
					}
				}
			}
			catch (Exception) { }

			//Save to OfficeTools
			if (AppointmentList.Count > 0)
			{
				foreach (Appointment appt in AppointmentList)
				{
					try
					{ appt.SaveToOfficeTools(); }
					catch (Exception) { }
				}
			}
		}

		private void GetOfficeToolsAppointments()
		{
			DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
			BusinessLayer.Employee employee = new BusinessLayer.Employee();
			settingsManager settings = new settingsManager();
			SqlDataReader reader;
			if (settings.ScheduleCompleted)
			{
				reader = manager.GetDataSet("SELECT * FROM tblSchedule LEFT OUTER JOIN (SELECT * FROM OLMappings WHERE ItemType = " + 2 + ") Mapping ON tblSchedule.fldScheduleID = Mapping.ItemID WHERE tblSchedule.fldScheduleEmployeeID = " + employee.EmployeeID);
			}
			else
			{
				reader = manager.GetDataSet("SELECT * FROM tblSchedule LEFT OUTER JOIN (SELECT * FROM OLMappings WHERE ItemType = " + 2 + ") Mapping ON tblSchedule.fldScheduleID = Mapping.ItemID WHERE tblSchedule.fldScheduleEmployeeID = " + employee.EmployeeID + " AND (tblSchedule.fldScheduleCompleted Is Null OR tblSchedule.fldScheduleCompleted = 0)");
			}
			if (reader.HasRows)
			{
				while (reader.Read())
				{
					try
					{
						Appointment item = new Appointment();
						DateTime begin = (DateTime)reader["fldScheduleBegin"];
						DateTime beginTime = (DateTime)reader["fldScheduleBeginTime"];
						item.Begin = begin;
						item.ScheduleID = (int)reader["fldScheduleID"];
						int durationHours = (int)nz(reader["fldScheduleDurationHr"], 0);
						int durationMinutes = (int)nz(reader["fldScheduleDurationMin"], 0);
						item.Duration = ((durationHours * 60) + durationMinutes);
						DateTime end = (DateTime)reader["fldScheduleEnd"];
						DateTime endTime = (DateTime)reader["fldScheduleEndTime"];
						item.End = end;
						item.Notes = (string)nz(reader["fldScheduleNotes"], "");
						item.EntryID = (string)nz(reader["EntryID"], "");
						string companyName = this.GetCompanyName((int)reader["fldScheduleContactID"]);
						if (companyName == string.Empty)
						{
							item.Subject = (string)nz(reader["fldDisplayAs"], "");
						}
						else
						{
							string displayAs = (string)nz(reader["fldDisplayAs"], "");
							if (companyName != ((string)nz(reader["fldDisplayAs"], "")))
							{
								item.Subject = companyName + " ~ " + displayAs.Trim();
							}
							else
							{
								item.Subject = displayAs.Trim();
							}
						}
						item.ContactID = (int)reader["fldScheduleContactID"];
						if (nz(reader["fldScheduleReminderTime"], "") != "")
						{
							item.ReminderDateTime = (DateTime)reader["fldScheduleReminderTime"];
						}
						item.Completed = (bool)nz(reader["fldScheduleCompleted"], false);
						item.Notes = item.Notes.Replace("'", "");
						item.Subject = item.Subject.Replace("'", "");
						AppointmentList.Add(item);
					}
					catch (Exception) {/*Failed to acquire Appointment*/ }
				}
			}
			reader.Close();
			manager.Disconnect();
			manager = null;

			//Save to Outlook
			if (AppointmentList.Count > 0)
			{
				foreach (Appointment appt in AppointmentList)
				{
					try
					{ appt.SaveToOutlook(); }
					catch (Exception) { }
				}
			}
		}

		private void GetNewOutlookAppointments()
		{
			Microsoft.Office.Interop.Outlook.Application application = new Microsoft.Office.Interop.Outlook.Application();
			Microsoft.Office.Interop.Outlook.MAPIFolder defaultFolder = application.GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderCalendar);
			Schedulizer.Appointment appointment;
			SqlDataReader reader;
			int itemCount = 0;
			foreach (object folderItem in defaultFolder.Items)
			{
				try
				{
					AppointmentItem appt = (AppointmentItem)folderItem;
					itemCount++;
					if (itemCount == 50)
					{
						itemCount = 0;
						GC.Collect();
					}
					DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
					BusinessLayer.Employee employee = new BusinessLayer.Employee();
					reader = manager.GetDataSet("SELECT * FROM OLMappings WHERE EmployeeID = " + employee.EmployeeID + " AND EntryID = '" + (appt.EntryID ?? "").Replace("'", "''") + "'");
					if (reader == null)
					{
						appointment = new Schedulizer.Appointment();
						appointment.Begin = appt.Start;
						appointment.Duration = appt.Duration;
						appointment.End = appt.End;
						appointment.Notes = appt.Body;
						string subject = (string)nz(appt.Subject, "");
						if (subject.Contains("~"))
						{
							appointment.Subject = subject.Split("~".ToCharArray())[1];
						}
						else
						{
							appointment.Subject = subject;
						}
						appointment.ContactID = this.GetContactID(appt);
						appointment.EntryID = appt.EntryID;
						appointment.ReminderDateTime = appt.Start.AddMinutes(-1 * appt.ReminderMinutesBeforeStart);
						OutlookApp app2 = new OutlookApp();
						if (app2.Version == 12)
						{
							if (settings.ScheduleCategory.Contains("(none)") || (settings.ScheduleCategory == ""))
							{
								AppointmentList.Add(appointment);
							}
							else if (appt.Categories.Contains(settings.ScheduleCategory))
							{
								AppointmentList.Add(appointment);
							}
						}
						else
						{
							AppointmentList.Add(appointment);
						}
						manager.Disconnect();
						continue;
					}
					if (!reader.HasRows)
					{
						appointment = new Schedulizer.Appointment();
						appointment.Begin = appt.Start;
						appointment.Duration = appt.Duration;
						appointment.End = appt.End;
						appointment.Notes = appt.Body;
						appointment.Subject = appt.Subject;
						appointment.ContactID = this.GetContactID(appt);
						appointment.EntryID = appt.EntryID;
						appointment.ReminderDateTime = appt.Start.AddMinutes(-1 * appt.ReminderMinutesBeforeStart);
						OutlookApp app = new OutlookApp();
						if (app.Version == 12)
						{
							if (settings.ScheduleCategory.Contains("(none)") || (settings.ScheduleCategory == ""))
							{
								AppointmentList.Add(appointment);
							}
							else if ((appt.Categories != null) && appt.Categories.Contains(settings.ScheduleCategory))
							{
								AppointmentList.Add(appointment);
							}
						}
						else
						{
							AppointmentList.Add(appointment);
						}
					}
					reader.Close();
					manager.Disconnect();
				}
				catch (Exception exception)
				{
					Console.WriteLine(exception.Message);
				}
			}

			//Save to OfficeTools
			if (AppointmentList.Count > 0)
			{
				foreach (Appointment appt in AppointmentList)
				{
					try
					{ appt.SaveToOfficeTools(); }
					catch (Exception) { }
				}
			}
		}

		private void GetNewOfficeToolsAppointments()
		{

			DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
			BusinessLayer.Employee employee = new BusinessLayer.Employee();
			settingsManager settings = new settingsManager();
			SqlDataReader reader;
			if (settings.ScheduleCompleted)
			{
				reader = manager.GetDataSet("SELECT * FROM tblSchedule LEFT OUTER JOIN (SELECT * FROM OLMappings WHERE ItemType = " + 2 + ") Mapping ON tblSchedule.fldScheduleID = Mapping.ItemID WHERE tblSchedule.fldScheduleEmployeeID = " + employee.EmployeeID);
			}
			else
			{
				reader = manager.GetDataSet("SELECT * FROM tblSchedule LEFT OUTER JOIN (SELECT * FROM OLMappings WHERE ItemType = " + 2 + ") Mapping ON tblSchedule.fldScheduleID = Mapping.ItemID WHERE tblSchedule.fldScheduleEmployeeID = " + employee.EmployeeID + " AND (tblSchedule.fldScheduleCompleted Is Null OR tblSchedule.fldScheduleCompleted = 0)");
			}
			if (reader == null)
			{
				return;
			}
			if (reader.HasRows)
			{
				while (reader.Read())
				{
					try
					{
						if (((string)nz(reader["EntryID"], "")) != "")
						{
							continue;
						}
						Appointment item = new Appointment();
						DateTime begin = (DateTime)reader["fldScheduleBegin"];
						DateTime beginTime = (DateTime)reader["fldScheduleBeginTime"];
						item.Begin = begin;
						item.ScheduleID = (int)reader["fldScheduleID"];
						int durationHours = (int)nz(reader["fldScheduleDurationHr"], 0);
						int durationMinutes = (int)nz(reader["fldScheduleDurationMin"], 0);
						item.Duration = ((durationHours * 60) + durationMinutes);
						DateTime end = (DateTime)reader["fldScheduleEnd"];
						DateTime endTime = (DateTime)reader["fldScheduleEndTime"];
						item.End = end;
						item.Notes = (string)nz(reader["fldScheduleNotes"], "");
						string companyName = this.GetCompanyName((int)reader["fldScheduleContactID"]);
						if (companyName == string.Empty)
						{
							item.Subject = (string)nz(reader["fldDisplayAs"], "");
						}
						else
						{
							string displayAs = (string)nz(reader["fldDisplayAs"], "");
							if (companyName != ((string)nz(reader["fldDisplayAs"], "")))
							{
								item.Subject = companyName + " ~ " + displayAs.Trim();
							}
							else
							{
								item.Subject = displayAs.Trim();
							}
						}
						item.ContactID = (int)reader["fldScheduleContactID"];
						item.EntryID = (string)nz(reader["EntryID"], "");
						if (nz(reader["fldScheduleReminderTime"], "") != "")
						{
							item.ReminderDateTime = (DateTime)reader["fldScheduleReminderTime"];
						}
						item.Completed = (bool)nz(reader["fldScheduleCompleted"], false);
						item.Notes = item.Notes.Replace("'", "");
						item.Subject = item.Subject.Replace("'", "");
						AppointmentList.Add(item);
					}
					catch (Exception) {/*Could not find appointment*/ }
				}
			}
			reader.Close();
			manager.Disconnect();
			manager = null;
	
			//Save to Outlook
			if (AppointmentList.Count > 0)
			{
				foreach (Appointment appt in AppointmentList)
				{
					try
					{ appt.SaveToOutlook(); }
					catch (Exception) { }
				}
			}
		}

		private int GetContactID(string EmailAddress)
		{
			DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
			SqlDataReader reader;
			EmailAddress = EmailAddress.Replace("'", "''");
			if (EmailAddress.Contains("@"))
			{
				reader = manager.GetDataSet("SELECT c.fldContactID FROM tblContacts c LEFT OUTER JOIN tblAltContacts ac ON c.fldContactID = ac.fldContactID LEFT OUTER JOIN tblFamilyInfo fi ON c.fldContactID = fi.fldContactID WHERE c.fldEmailAddress Like '" + EmailAddress + "' OR ac.fldEmailAddress Like '" + EmailAddress + "' OR fi.fldEmail Like '" + EmailAddress + "'");
				if (reader.HasRows)
				{
					reader.Read();
					int contactID = (int)reader["fldContactID"];
					reader.Close();
					manager.Disconnect();
					manager = null;
					return contactID;
				}
				reader.Close();
				reader = manager.GetDataSet("SELECT fldContactID FROM tblContacts WHERE fldCompanyName = '(Unspecified)'");
				if (reader.HasRows)
				{
					reader.Read();
					int contactID = (int)reader["fldContactID"];
					reader.Close();
					manager.Disconnect();
					manager = null;
					return contactID;
				}
				manager.Disconnect();
				manager = null;
				return 0;
			}
			reader = manager.GetDataSet("SELECT c.fldContactID FROM tblContacts c LEFT OUTER JOIN tblAltContacts ac ON c.fldContactID = ac.fldContactID LEFT OUTER JOIN tblFamilyInfo fi ON c.fldContactID = fi.fldContactID WHERE c.fldCompanyName Like '" + EmailAddress + "' OR ac.fldFirstName + ' ' + ac.fldLastName Like '" + EmailAddress + "' OR fi.fldFirstName + ' ' + fi.fldLastName Like '" + EmailAddress + "'");
			if (reader.HasRows)
			{
				reader.Read();
				int contactID = (int)reader["fldContactID"];
				reader.Close();
				manager.Disconnect();
				manager = null;
				return contactID;
			}
			reader.Close();
			reader = manager.GetDataSet("SELECT fldContactID FROM tblContacts WHERE fldCompanyName = '(Unspecified)'");
			if (reader.HasRows)
			{
				reader.Read();
				int contactID = (int)reader["fldContactID"];
				reader.Close();
				manager.Disconnect();
				manager = null;
				return contactID;
			}
			manager.Disconnect();
			manager = null;
			return 0;
		}

		private string GetCompanyName(int ContactID)
		{
			try
			{
				DataAccessLayer.databaseManager manager = new DataAccessLayer.databaseManager();
				string sqlText = "SELECT fldCompanyName FROM tblContacts WHERE fldContactID = " + ContactID.ToString();
				string companyName = string.Empty;
				SqlDataReader reader = manager.GetDataSet(sqlText);
				if (reader.HasRows)
				{
					reader.Read();
					companyName = (string)reader["fldCompanyName"];
				}
				reader.Close();
				manager.Disconnect();
				manager = null;
				return companyName;
			}
			catch (Exception)
			{
				return string.Empty;
			}
		}

		private int GetContactID(AppointmentItem appt)
		{
			if (appt.Companies == null)
			{
				string EmailAddress = "(Unspecified)";
				return this.GetContactID(EmailAddress);
			}
			if (appt.Companies.Split(",".ToCharArray()).Length == 1)
			{
				return this.GetContactID(appt.Companies);
			}
			string company;
			if (appt.Companies.Split(",".ToCharArray()).Length == 0)
			{
				company = "(Unspecified)";
			}
			else
			{
				company = (string)appt.Companies.Split(",".ToCharArray()).GetValue(0);
			}
			return this.GetContactID(company);
		}

		private object nz(object value, object retval)
		{
			if (value == null)
			{
				return retval;
			}
			if (value.Equals(DBNull.Value))
			{
				return retval;
			}
			return value;
		}
	}

}
