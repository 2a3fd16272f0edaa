/*
 * Holds a contact's ID and company name, and turns the name into a folder segment for document
 * save paths.
 */
namespace BusinessLayer
{
    public class Client
    {
        private int _ClientID;
        private string _ClientName;

        public int clientID
        {
            get { return _ClientID; }
            set { _ClientID = value; }
        }
        public string clientName
        {
            get { return _ClientName; }
            set { _ClientName = value; }
        }
        public string PathFriendlyClientName
        {
            get
            {
                if (_ClientName != null)
                {
                    // The field itself is passed by ref, so the helper may rewrite the stored
                    // name. The trailing backslash makes it a folder segment; a null name adds
                    // nothing.
                    return LinqLayer.Utility.MakeStringPathFriendly(ref _ClientName) + @"\";
                }
                else return "";
            }
        }
    }
}
