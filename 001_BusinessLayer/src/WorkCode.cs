/*
 * Carries a work code's ID, description and numeric text. BillingRate looks rates up by workCodeID
 * alone.
 */
namespace BusinessLayer
{
    public class WorkCode
    {
        private int _WorkCodeID;
        private string _WorkCodeDesc;
        private string _WorkCodeNumeric;

        public int workCodeID
        {
            get { return _WorkCodeID; }
            set { _WorkCodeID = value; }
        }
        public string workCodeDesc
        {
            get { return _WorkCodeDesc; }
            set { _WorkCodeDesc = value; }
        }
        public string workCodeNumeric
        {
            get { return _WorkCodeNumeric; }
            set { _WorkCodeNumeric = value; }
        }
    }
}
