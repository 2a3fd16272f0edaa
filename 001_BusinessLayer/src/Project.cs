/*
 * Describes a project by ID and name. Its Year object is created with the project and has no
 * setter, so it changes only through its YearValue.
 */
namespace BusinessLayer
{
    public class Project
    {
        private int _ProjectID;
        private string _ProjectName;
        private Year _ProjectYear = new Year();

        public int projectID
        {
            get { return _ProjectID; }
            set { _ProjectID = value; }
        }
        public string projectName
        {
            get { return _ProjectName; }
            set { _ProjectName = value; }
        }
        public Year projectYear
        {
            get { return _ProjectYear; }
        }
        // The text the project combos show, e.g. "2026 - Tax Return".
        public string yearProject
        {
            // A year never set shows as "0 - " followed by the name.
            get { return _ProjectYear.YearValue + " - " + _ProjectName; }
        }
        public string PathFriendlyProjectName
        {
            get
            {
                if (_ProjectName != null)
                {
                    // Passes the name field by ref, so the helper may rewrite it. Appends a
                    // backslash, or yields nothing for a null name.
                    return LinqLayer.Utility.MakeStringPathFriendly(ref _ProjectName) + @"\";
                }
                else return "";
            }
        }
    }
}
