/*
 * Wraps a year number. PathFriendlyYear gives 2024 as the folder segment "2024\", while an unset 0
 * gives an empty string, so no year folder appears.
 */
namespace BusinessLayer
{
    public class Year
    {
        private int _YearValue;

        public int YearValue
        {
            get { return _YearValue; }
            set { _YearValue = value; }
        }
        public string PathFriendlyYear
        {
            get
            {
                if (_YearValue != 0)
                {
                    return _YearValue + @"\";
                }
                else return "";
            }
        }
    }
}
