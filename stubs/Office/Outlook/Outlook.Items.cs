// Stand-in for the Microsoft Outlook interop library (Microsoft.Office.Interop.Outlook): the mail, appointment
// and contact items that 002 EventManager reads and writes, kept in the in-memory folders of Outlook.Session.cs.
// Properties that real Outlook sets itself on delivery (sender, sent time, unread) can be set here, so that
// mail can be placed in the Inbox or Sent Mail with Move().
using System;

namespace Microsoft.Office.Interop.Outlook
{
    public partial class MailItem : IStoredItem
    {
        private OlImportance _importance = OlImportance.olImportanceNormal;

        public string Body { get; set; }
        public string To { get; set; }
        public DateTime SentOn { get; set; }
        public string SenderEmailAddress { get; set; }
        public bool UnRead { get; set; }
        public OlImportance Importance { get { return _importance; } set { _importance = value; } }
        public string EntryID { get; set; }
        MAPIFolder IStoredItem.Parent { get; set; }

        public object Move(MAPIFolder DestFldr)
        {
            NameSpace.Store(this, DestFldr);
            return this;
        }

        // Opens the mail in a window: here it becomes the application's active inspector.
        public void Display(object Modal = null)
        {
            NameSpace.Session.Inspector = new Inspector(this);
        }
    }

    public class AppointmentItem : IStoredItem
    {
        private DateTime _start = DateTime.Now;
        private int _duration = 30;

        public DateTime Start { get { return _start; } set { _start = value; } }
        // End follows Start and Duration, as in Outlook.
        public DateTime End { get { return _start.AddMinutes(_duration); } set { _duration = (int)(value - _start).TotalMinutes; } }
        public int Duration { get { return _duration; } set { _duration = value; } }
        public string Body { get; set; }
        public string Subject { get; set; }
        public string BillingInformation { get; set; }
        public string Categories { get; set; }
        public string Companies { get; set; }
        public int ReminderMinutesBeforeStart { get; set; }
        public string EntryID { get; set; }
        MAPIFolder IStoredItem.Parent { get; set; }

        public void Save()
        {
            NameSpace.Save(this, OlDefaultFolders.olFolderCalendar);
        }
    }

    public class ContactItem : IStoredItem
    {
        public string FullName { get; set; }
        public string Email1Address { get; set; }
        public string EntryID { get; set; }
        MAPIFolder IStoredItem.Parent { get; set; }

        public void Save()
        {
            NameSpace.Save(this, OlDefaultFolders.olFolderContacts);
        }
    }
}
