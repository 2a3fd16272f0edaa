using System;
using System.Collections.Generic;
using Microsoft.Office.Interop.Outlook;
using System.Data.SqlClient;
using DataAccessLayer;

namespace Schedulizer
{
    public class EmailManager
    {
        private SqlConnection conn = new SqlConnection();
        private string ConnString = "";
        private ModifyRegistry registry = new ModifyRegistry();
        private List<Email> _EmailList = new List<Email>();
        
        public List<Email> EmailList
        {
            get { return _EmailList; }
            set { _EmailList = value; }
        }

        Application olApp = new Microsoft.Office.Interop.Outlook.ApplicationClass();
        
        public Email GetEmail(string EntryID)
        {
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
            MailItem email = (MailItem)io_NameSpace.GetItemFromID(EntryID, inboxFolder.StoreID);
            

            Email eml = new Email();
            eml.Notes = email.Body;
            eml.DocDate = email.SentOn;
            eml.Year = email.SentOn.Year;
            if (!email.SenderEmailAddress.Contains("@"))
            {
                eml.ContactID = GetContactID(GetEmailAddress(email.SenderEmailAddress));
            }
            else
            {
                eml.ContactID = GetContactID(email.SenderEmailAddress);
            }
            eml.FileName = String.Concat(email.Subject, "_", email.SentOn.ToShortDateString(), "-", email.SentOn.ToShortTimeString(), "-.msg").Replace("/", "").Replace(":", "").Replace("'", "").Replace("?", "").Replace("#", "").Replace("@", "").Replace(@"\", "");
            eml.FileExtension = ".msg";
            eml.EntryID = email.EntryID;
            
            if (eml.Notes == null)
            {
                eml.Notes = "(no subject)";
            }
            return eml;
        }

        public List<Email> GetEmails(string EntryIDs)
        {
            List<Email> returnList = new List<Email>();
            if (EntryIDs.Contains(","))
            {
                string[] ids = EntryIDs.Split(",".ToCharArray());
                foreach (string id in ids) {
                    returnList.Add(GetEmail(id));
                }

            }
            else
            {
                returnList.Add(GetEmail(EntryIDs));
            }
            return returnList;
        }
        public List<Email> GetEmails()
        {
            _EmailList.Clear();
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
            int count = 0;
            foreach (Object it in inboxFolder.Items)
            {
                try
                {
                    MailItem email = (MailItem)it;
                    if (count == 50) { GC.Collect(); count = 0; }
                    count++;
                    Email eml = new Email();
                    eml.Notes = email.Body;
                    eml.DocDate = email.SentOn;
                    eml.Year = email.SentOn.Year;
                    if (!email.SenderEmailAddress.Contains("@"))
                    {
                        eml.ContactID = GetContactID(GetEmailAddress(email.SenderEmailAddress));
                    }
                    else
                    {
                        eml.ContactID = GetContactID(email.SenderEmailAddress);
                    }
                    eml.FileName = String.Concat(email.Subject, "_", email.SentOn.ToShortDateString(), "-", email.SentOn.ToShortTimeString(), "-.msg").Replace("/", "").Replace(":", "").Replace("'", "").Replace("?", "").Replace("#", "").Replace("@", "").Replace(@"\", "");
                    eml.FileExtension = ".msg";
                    eml.EntryID = email.EntryID;
                    if (eml.Notes == null)
                    {
                        eml.Notes = "(no subject)";
                    }
                    //Add email only if there is a matching contact
                    if (eml.ContactID != 0)
                    {
                        _EmailList.Add(eml);
                    }
                }
                catch (System.Exception)
                {

                    GC.Collect();
                }
            }
            return _EmailList;
        }
        public List<Email> GetSentItems()
        {
            _EmailList.Clear();
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder sentFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderSentMail);

            int count = 0;
            foreach (MailItem email in sentFolder.Items)
            {
                try
                {
                    if (count == 50) { GC.Collect(); count = 0; }
                    count++;
                    Email eml = new Email();
                    eml.Notes = email.Subject;
                    eml.DocDate = email.SentOn;
                    eml.Year = email.SentOn.Year;
                    if (!email.To.Contains("@"))
                    {
                        eml.ContactID = GetContactID(GetEmailAddress(email.To));
                    }
                    else
                    {
                        eml.ContactID = GetContactID(email.To);
                    }
                    eml.FileName = String.Concat(email.Subject, "_", email.SentOn.ToShortDateString(), "-", email.SentOn.ToShortTimeString(), "-.msg").Replace("/", "").Replace(":", "").Replace("'", "").Replace("?", "").Replace("#", "").Replace("@", "").Replace(@"\", "");
                    eml.FileExtension = ".msg";
                    eml.EntryID = email.EntryID;
                    eml.SentItem = true;
                    if (eml.Notes == null)
                    {
                        eml.Notes = "(no subject)";
                    }
                    //Add email only if there is a matching contact
                    if (eml.ContactID != 0)
                    {
                        _EmailList.Add(eml);
                    }
                }
                catch (System.Exception)
                {

                    GC.Collect();
                }
            }
            return _EmailList;
        }
        public Email GetSentItem(MailItem email)
        {
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder sentFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderSentMail);
            Email eml = new Email();
            eml.Notes = email.Subject;
            eml.DocDate = email.SentOn;
            eml.Year = email.SentOn.Year;
            eml.SentItem = true;
            if (!email.To.Contains("@"))
            {
                eml.ContactID = GetContactID(GetEmailAddress(email.To));
            }
            else
            {
                eml.ContactID = GetContactID(email.To);
            }
            eml.FileName = String.Concat(email.Subject, "_", email.SentOn.ToShortDateString(), "-", email.SentOn.ToShortTimeString(), "-.msg").Replace("/", "").Replace(":", "").Replace("'", "").Replace("?", "").Replace("#", "").Replace("@", "").Replace(@"\", "");
            eml.FileExtension = ".msg";
            eml.EntryID = email.EntryID;
            if (eml.Notes == null)
            {
                eml.Notes = "(no subject)";
            }
            return eml;
        }

        public List<EmailAlert> GetNewEmailAlert(string EntryIDCollection)
        {
            List<EmailAlert> Alerts = new List<EmailAlert>();
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
            foreach (string EntryID in EntryIDCollection.Split(",".ToCharArray()))
            {
                try
                {
                    MailItem email = (MailItem)io_NameSpace.GetItemFromID(EntryID, inboxFolder.StoreID);
                    if (email.UnRead)
                    {
                        EmailAlert ea = new EmailAlert();
                        ea.EntryID = email.EntryID;
                        ea.From = email.SenderEmailAddress;
                        ea.ReceivedDate = email.ReceivedTime;
                        ea.Subject = email.Subject;
					    ea.Unread = email.UnRead;
					    ea.CompanyName = email.SenderEmailAddress;
					    ea.EventTypeID = 10;
					    switch (email.Importance)
					    {
						    case OlImportance.olImportanceHigh:
							    ea.Priority = 1;
							    break;
						    case OlImportance.olImportanceLow:
							    ea.Priority = 5;
							    break;
						    case OlImportance.olImportanceNormal:
							    ea.Priority = 3;
							    break;
						    default:
							    ea.Priority = 3;
							    break;
					    }
						    if (!email.SenderEmailAddress.Contains("@"))
						    {
							    SqlDataReader cont = GetContact(GetEmailAddress(email.SenderEmailAddress));
							    if (cont != null && cont.HasRows)
							    {
								    cont.Read();
								    ea.ContactID = (int)cont["fldContactID"];
								    ea.EventFrom = (string)cont["fldCompanyName"];
								    cont.Close();
							    }
						    }
						    else
						    {
							    SqlDataReader cont = GetContact(email.SenderEmailAddress);
							    if (cont != null && cont.HasRows)
							    {
								     cont.Read();
								    ea.ContactID = (int)cont["fldContactID"];
								    ea.EventFrom = (string)cont["fldCompanyName"];
								    cont.Close();
							    }
						    }
                        Alerts.Add(ea);
                    }
                }
                catch (System.Exception)
                {

                }
            }
            return Alerts;
        }
        public List<EmailAlert> GetUnread()
        {
            List<EmailAlert> Alerts = new List<EmailAlert>();
            int count = 0;
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
            foreach (MailItem it in inboxFolder.Items)
            {
                count++;
                if (count == 50) { count = 0; GC.Collect(); }
                if (it.UnRead)
                {
                    EmailAlert ea = new EmailAlert();
                    ea.EntryID = it.EntryID;
                    ea.From = it.SenderEmailAddress;
                    ea.ReceivedDate = it.ReceivedTime;
                    ea.Subject = it.Subject;
                    ea.Unread = it.UnRead;
                    ea.CompanyName = it.SenderEmailAddress;
                    ea.EventTypeID = 10;
                    switch (it.Importance)
                    {
                        case OlImportance.olImportanceHigh:
                            ea.Priority = 1;
                            break;
                        case OlImportance.olImportanceLow:
                            ea.Priority = 5;
                            break;
                        case OlImportance.olImportanceNormal:
                            ea.Priority = 3;
                            break;
                        default:
                            ea.Priority = 3;
                            break;
                    }
                    if (!it.SenderEmailAddress.Contains("@"))
                    {
                        SqlDataReader cont = GetContact(GetEmailAddress(it.SenderEmailAddress));
                        if (cont != null && cont.HasRows)
                        {
                            cont.Read();
                            ea.ContactID = (int)cont["fldContactID"];
                            ea.EventFrom = (string)cont["fldCompanyName"];
                            cont.Close();
                        }
                    }
                    else
                    {
                        SqlDataReader cont = GetContact(it.SenderEmailAddress);
                        if (cont != null && cont.HasRows)
                        {
                            cont.Read();
                            ea.ContactID = (int)cont["fldContactID"];
                            ea.EventFrom = (string)cont["fldCompanyName"];
                            cont.Close();
                        }
                    }
                    Alerts.Add(ea);

                }
            }
            return Alerts;
        }
        public void ClearInbox()
        {
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
            int count = 0;
            foreach (MailItem it in inboxFolder.Items)
            {
                count++;
                if (count == 50) { count = 0; GC.Collect(); }
                it.Move(GetSyncFolder());
            }
        }
        public int GetEmailCount()
        {
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);

            return inboxFolder.Items.Count;
        }
        
        private SqlDataReader GetContact(string EmailAddress)
        {
            if (EmailAddress == "")
            {
                return null;
            }
            databaseManager dal = new databaseManager();
            var reader = dal.GetDataSet("SELECT * FROM tblContacts WHERE fldEmailAddress Like '%" + EmailAddress.Replace("'", "''") + "%'");
            if (reader.HasRows)
            {
                return reader;
            }
            else
                return null;
        }
        private int GetContactID(string EmailAddress)
        {
            if (EmailAddress == "")
            {
                return 0;
            }
            databaseManager dal = new databaseManager();
            string safeAddress = EmailAddress.Replace("'", "''");
            string sql = "SELECT tblContacts.fldContactID FROM tblContacts LEFT OUTER JOIN tblAltContacts ON tblContacts.fldContactID = tblAltContacts.fldContactID LEFT OUTER JOIN tblFamilyInfo ON tblContacts.fldContactID = tblFamilyInfo.fldContactID WHERE (tblContacts.fldEmailAddress Like '%" + safeAddress + "%') OR (tblAltContacts.fldEmailAddress Like '%" + safeAddress + "%') OR (tblFamilyInfo.fldEmail Like '%" + safeAddress + "%')";
			SqlDataReader read = dal.GetDataSet(sql);
            try
            {
                if (read.HasRows)
                {
                    read.Read();
                    return (int)read["fldContactID"];
                }

            }
            catch (System.Exception)
            {

            }
            return 0;
        }
        private string GetEmailAddress(string FullName)
        {
            Application outlook = new ApplicationClass();
            Microsoft.Office.Interop.Outlook.NameSpace ns = outlook.GetNamespace("MAPI");
            MAPIFolder cfolder = ns.GetDefaultFolder(OlDefaultFolders.olFolderContacts);
            Items citems = cfolder.Items;
            try
            {
                ContactItem ci = (ContactItem)citems.Find(string.Format("[FullName]='{0}'", FullName));
                if (ci != null)
                {
                    return ci.Email1Address;

                }
                return "";
            }
            catch (System.Exception)
            {
                return "";
            }
        }
        public Microsoft.Office.Interop.Outlook.MAPIFolder GetSyncFolder()
        {
            Application outlook = new ApplicationClass();
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = outlook.GetNamespace("MAPI");
            MAPIFolder inboxFolder = io_NameSpace.GetDefaultFolder(OlDefaultFolders.olFolderInbox);

            foreach (MAPIFolder fldr in inboxFolder.Folders)
            {
                if (fldr.Name == "OfficeTools")
                {
                    return fldr;
                }
            }
            return inboxFolder.Folders.Add("OfficeTools", OlDefaultFolders.olFolderInbox);
        }
        public void TerminateOutlook()
        {
            olApp.Quit();
        }
        public void CreateEmail(string EmailAddress, string Subject, string Body)
        {
            Microsoft.Office.Interop.Outlook.NameSpace io_NameSpace = olApp.GetNamespace("MAPI");
            MailItem eml = (MailItem)olApp.CreateItem(OlItemType.olMailItem);
            eml.Subject = Subject;
            eml.Body = Body;
            eml.Display(false);
           
        }
    }
}
