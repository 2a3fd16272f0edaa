/*
 * Holds one current-event record as a plain set of fields, each exposed through a get/set property
 * that stores and returns the value with no checks or conversions. Nested enums give typed values
 * for the event kind and priority, so callers outside the class name them as
 * tblCurrentEvents.EventType and tblCurrentEvents.PriorityLevel. With no access modifier, the
 * class is internal and visible only within its own assembly. No member depends on another, so
 * properties may be set in any order.
 */
using System;

namespace Event_Manager.Classes
{
    class tblCurrentEvents
    {

        private int mEventID;
        /// <summary>
        /// Date and Time are kept as two separate DateTime values, and nothing in this class
        /// combines them into one moment.
        /// </summary>
        private DateTime mDate;
        private DateTime mTime;
        private string mDesc;
        private string mEventNotes;
        private int mID;
        private int mContactID;
        /// <summary>
        /// Enum fields start at 0, which matches no named member of EventType or PriorityLevel
        /// until the property is assigned.
        /// </summary>
        private EventType mEventTypeID;
        private string mEventFrom;
        private bool mDone;
        private PriorityLevel mPriority;
        private string mCompanyName;
        private DateTime mReminderDate;
        private int mEmployeeID;
        private int mPopupOption;
        private bool mDisplayBalloon;
        private bool mDismissed;
        private bool mUnread;

        public int EventID
        {
            get { return mEventID; }
            set { mEventID = value; }
        }

        public DateTime Date
        {
            get { return mDate; }
            set { mDate = value; }
        }

        public DateTime Time
        {
            get { return mTime; }
            set { mTime = value; }
        }

        public string Notes
        {
            get { return mEventNotes; }
            set { mEventNotes = value; }
        }

        public int ID
        {
            get { return mID; }
            set { mID = value; }
        }

        public int ContactID
        {
            get { return mContactID; }
            set { mContactID = value; }
        }


        public EventType EventTypeID
        {
            get { return mEventTypeID; }
            set { mEventTypeID = value; }
        }

        public string From
        {
            get { return mEventFrom; }
            set { mEventFrom = value; }
        }

        public bool Done
        {
            get { return mDone; }
            set { mDone = value; }
        }

        public PriorityLevel Priority
        {
            get { return mPriority; }
            set { mPriority = value; }
        }

        public string CompanyName
        {
            get { return mCompanyName; }
            set { mCompanyName = value; }
        }

        public int EmployeeID
        {
            get { return mEmployeeID; }
            set { mEmployeeID = value; }
        }

        public int PopupOption
        {
            get { return mPopupOption; }
            set { mPopupOption = value; }
        }

        public bool DisplayBalloon
        {
            get { return mDisplayBalloon; }
            set { mDisplayBalloon = value; }
        }

        public bool Dismissed
        {
            get { return mDismissed; }
            set { mDismissed = value; }
        }

        public bool Unread
        {
            get { return mUnread; }
            set { mUnread = value; }
        }

        /// <summary>
        /// Values run from 1 for Immediate to 5 for FYI; casting an integer outside 1 to 5 still
        /// succeeds but yields an unnamed value.
        /// </summary>
        public enum PriorityLevel
        {

            Immediate = 1,
            Urgent = 2,
            Important = 3,
            Routine = 4,
            FYI = 5

        }

        /// <summary>
        /// Each kind carries a fixed integer from 1 to 14, so an integer cast maps by these numbers
        /// rather than by the names.
        /// </summary>
        public enum EventType
        {

            CALL_EVENT = 1,
            TODO_EVENT = 2,
            SCHD_EVENT = 3,
            DEAD_EVENT = 4,
            STAT_EVENT = 5,
            ESTI_EVENT = 6,
            PROJECT_EVENT = 7,
            TIMECARD_EVENT = 8,
            EMAIL_EVENT = 9,
            CASE_EVENT = 10,
            CASE_STAT_EVENT = 11,
            DOCUMENT_EVENT = 12,
            ALERT_EVENT = 13,
            REVIEW_EVENT = 14

        }
    }
}
