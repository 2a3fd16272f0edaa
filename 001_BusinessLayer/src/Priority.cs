/*
 * Holds a numeric priority value and its label. The two-argument constructor sets both through the
 * properties, while the empty one leaves zero and null.
 */
using DataAccessLayer;

namespace BusinessLayer
{
    public class Priority
    {
        private int _Value;
        private string _Desc;

        public Priority() { }
        public Priority(int Val, string desc)
        {
            Value = Val;
            Desc = desc;
        }
        public int Value
        {
            get { return _Value; }
            set { _Value = value; }
        }
        public string Desc
        {
            get { return _Desc; }
            set { _Desc = value; }
        }
    }
}
