/*
 * Identifies an employee. The public constructor reads the current user's ID from the registry;
 * the internal one takes the ID and name from a staff row.
 */
using System;
using Microsoft.Win32;

namespace BusinessLayer
{
    public class Employee
    {
        private int _EmployeeID;
        private string _FullName;

        // A new Employee is the current user, whose ID the registry holds.
        public Employee()
        {
            // OpenSubKey returns null when the key is absent, and the next line then throws. A
            // missing EmployeeID value converts to 0, and FullName stays null on this path.
            RegistryKey SecAttrKey = Registry.CurrentUser.OpenSubKey(@"Software\Dormetro\SecAttr", false);
            _EmployeeID = Convert.ToInt32(SecAttrKey.GetValue("EmployeeID"));
        }

        internal Employee(int EmployeeID, string FullName)
        {
            _EmployeeID = EmployeeID;
            _FullName = FullName;
        }

        public int EmployeeID
        {
            get { return _EmployeeID; }
        }
        public string FullName
        {
            get { return _FullName; }
        }
    }
}
