namespace Schedulizer
{
    public class OutlookApp
    {
        // The major version of the installed Outlook (12 is Outlook 2007).
        public int Version
        {
            get { return int.Parse(new Microsoft.Office.Interop.Outlook.Application().Version.Split('.')[0]); }
        }
    }
}
