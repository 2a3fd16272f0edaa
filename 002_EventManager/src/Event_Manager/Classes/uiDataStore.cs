using System.Windows.Forms;
using Event_Manager;
using Event_Manager.Forms;
using System.Data.SqlClient;
using BusinessLayer;
using DataAccessLayer;
using Globals;
using Outlook = Microsoft.Office.Interop.Outlook;

namespace Event_Manager.Classes
{
    public class uiDataStore
    {
        public uiDataStore() { }

        public class fPopupStore
        {
            //Declarations
            private Event_Manager.Forms.fPopup mfrm;
            private Label mDateTime = null;
            private Label mDesc = null;
            private Label mSubject = null;
            private DateTimePicker mEventDate = null;
            private DateTimePicker mEventTime = null;
            private DateTimePicker mReminderDate = null;
            private Button mGoTo = null;
            private Button mDismiss = null;
            private Button mDismissAll = null;

            //Properties
            public fPopup frm
            {
                get { return mfrm; }
                set { mfrm = value; }
            }
            public System.Windows.Forms.Label EventDateTime
            {
                get { return mDateTime; }
                set { mDateTime = value; }
            }
            public System.Windows.Forms.Label Desc
            {
                get { return mDesc; }
                set { mDesc = value; }
            }
            public System.Windows.Forms.Label Subject
            {
                get { return mSubject; }
                set { mSubject = value; }
            }
            public System.Windows.Forms.DateTimePicker EventDate
            {
                get { return mEventDate; }
                set { mEventDate = value; }
            }
            public System.Windows.Forms.DateTimePicker EventTime
            {
                get { return mEventTime; }
                set { mEventTime = value; }
            }
            public System.Windows.Forms.DateTimePicker ReminderDate
            {
                get { return mReminderDate; }
                set { mReminderDate = value; }
            }
            public System.Windows.Forms.Button GoTo
            {
                get { return mGoTo; }
                set { mGoTo = value; }
            }
            public System.Windows.Forms.Button Dismiss
            {
                get { return mDismiss; }
                set { mDismiss = value; }
            }
            public System.Windows.Forms.Button DismissAll
            {
                get { return mDismissAll; }
                set { mDismissAll = value; }
            }

            //Functions
            public void Execute(System.Windows.Forms.Control ctl, Enumerators.ControlTypes ControlType)
            {
                switch (ControlType)
                {
                    case Enumerators.ControlTypes.ctButton:
                        break;
                    case Enumerators.ControlTypes.ctListBox:
                        break;
                    case Enumerators.ControlTypes.ctDataRepeater:
                        break;
                    case Enumerators.ControlTypes.ctDataGridView:
                        break;
                    case Enumerators.ControlTypes.ctOCXControl:
                        break;
                    case Enumerators.ControlTypes.ctLabel:
                        break;
                    case Enumerators.ControlTypes.ctTextBox:
                        break;
                    case Enumerators.ControlTypes.ctCheckBox:
                        break;
                    case Enumerators.ControlTypes.ctOptionBullet:
                        break;
                    case Enumerators.ControlTypes.ctDateTimePicker:
                        break;
                    case Enumerators.ControlTypes.ctContextMenu:
                        break;
                    case Enumerators.ControlTypes.ctMenuStrip:
                        break;
                    case Enumerators.ControlTypes.ctContextMenuItem:
                        break;
                    case Enumerators.ControlTypes.ctMenuItem:
                        break;
                    case Enumerators.ControlTypes.ctNotifyIcon:
                        break;
                    case Enumerators.ControlTypes.ctBackgroundWorker:
                        break;
                    case Enumerators.ControlTypes.ctCalendar:
                        break;
                    case Enumerators.ControlTypes.ctBindingSource:
                        break;
                    case Enumerators.ControlTypes.ctBindingSourceNavigator:
                        break;
                    case Enumerators.ControlTypes.ctDataRepeaterItemTemplate:
                        break;
                    default:
                        break;
                }
            }
        }
    }
}
