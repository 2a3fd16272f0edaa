/*
 * Plain holder pairing an assignment ID with its description, read and written only through its
 * two properties.
 */
using DataAccessLayer;

namespace BusinessLayer
{
    public class Assignment
    {
        private int _AssignmentID;
        private string _AssignmentDesc;

        public int AssignmentID
        {
            get { return _AssignmentID; }
            set { _AssignmentID = value; }
        }
        public string AssignmentDesc
        {
            get { return _AssignmentDesc; }
            set { _AssignmentDesc = value; }
        }
    }
}
