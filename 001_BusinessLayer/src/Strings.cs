/*
 * Small string helpers for joining two values with a delimiter while skipping empty ones,
 * substituting a fallback for null, taking left or right substrings, and testing whether text is
 * an integer.
 */
using System;
using System.Data.SqlClient;
using DataAccessLayer;
using System.Windows.Forms;

namespace BusinessLayer
{
    public class Strings
    {
        public Strings()
        {
        }

        /// <summary>
        /// Null and empty both count as missing. ('a','b',', ') gives 'a, b', (null,'b','-') gives
        /// 'b', and two missing values give an empty string.
        /// </summary>
        public string ConcatenateStrings(string First, string Second, string Delimiter)
        {
            if (Second != "" && Second != null)
            {
                if (First != "" && First != null) return First + Delimiter + Second;
                else return Second;
            }
            else
            {
                if (First != "" && First != null) return First;
                else return "";
            }
        }

        /// <summary>
        /// Uses a single space as the delimiter and checks only for empty, not for null.
        /// </summary>
        public string ConcatenateStrings(string First, string Second)
        {
            if (Second != "")
            {
                if (First != "") return First + " " + Second;
                else return Second;
            }
            else
            {
                if (First != "") return First;
                else return "";
            }
        }

        /// <summary>
        /// retValue.ToString() is called only when value is null, so the fallback itself must be
        /// non-null.
        /// </summary>
        public string nz(Object value, Object retValue)
        {
            if (value != null)
            {
                return value.ToString();
            }
            else
            {
                return retValue.ToString();
            }
        }

        /// <summary>
        /// A length larger than the string throws ArgumentOutOfRangeException.
        /// </summary>
        public string rightString(string value, int length)
        {
            return value.Substring(value.Length - length, length);
        }

        public string leftString(string value, int length)
        {
            return value.Substring(0, length);
        }

        /// <summary>
        /// Only text that int.Parse accepts counts. Decimals, values outside Int32 and null all
        /// give false.
        /// </summary>
        public bool IsNumeric(string value)
        {
            try
            {
                int.Parse(value);
                return true;
            }
            catch
            {
                return false;
            }
        }


    }
}
