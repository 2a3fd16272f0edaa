/*
 * Names the control kinds as a plain enum nested in a static holder class.
 */
namespace Globals
{
    public static class Enumerators
    {
        // The kinds of control that uiDataStore.fPopupStore.Execute handles.
        public enum ControlTypes
        {
            /// <summary>
            /// Members take the default values 0 to 19 in declaration order, so inserting a member
            /// shifts the value of every member after it.
            /// </summary>
            ctButton,
            ctListBox,
            ctDataRepeater,
            ctDataGridView,
            ctOCXControl,
            ctLabel,
            ctTextBox,
            ctCheckBox,
            ctOptionBullet,
            ctDateTimePicker,
            ctContextMenu,
            ctMenuStrip,
            ctContextMenuItem,
            ctMenuItem,
            ctNotifyIcon,
            ctBackgroundWorker,
            ctCalendar,
            ctBindingSource,
            ctBindingSourceNavigator,
            ctDataRepeaterItemTemplate
        }
    }
}
