namespace Event_Manager.Forms
{
    // The event popup window; uiDataStore.fPopupStore holds one.
    public class fPopup : System.Windows.Forms.Form
    {
    }
}
