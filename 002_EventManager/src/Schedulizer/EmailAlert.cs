/*
 * Holds one unread mail as an activity event: its Outlook EntryID and header fields, together with
 * the contact, event type and priority assigned to it. It only carries data and does nothing
 * itself.
 */
namespace Schedulizer
{
    using System;

    // An unread mail as an event of the activity list.
    public class EmailAlert
    {
        public string EntryID { get; set; }
        public string From { get; set; }
        public string Subject { get; set; }
        public string CompanyName { get; set; }
        public string EventFrom { get; set; }
        public DateTime ReceivedDate { get; set; }
        public bool Unread { get; set; }
        public int EventTypeID { get; set; }
        public int Priority { get; set; }
        public int ContactID { get; set; }
    }
}
