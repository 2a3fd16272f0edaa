/*
 * Plain holder pairing a location ID with its description. Both values are stored and returned
 * exactly as set, with no checks.
 */
using DataAccessLayer;

namespace BusinessLayer
{
    public class Location
    {
        private int _LocationID;
        private string _LocationDesc;

        public int LocationID
        {
            get { return _LocationID; }
            set { _LocationID = value; }
        }
        public string LocationDesc
        {
            get { return _LocationDesc; }
            set { _LocationDesc = value; }
        }
    }
}
