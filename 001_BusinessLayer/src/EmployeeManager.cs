/*
 * Appends one Employee per staff row. It uses the internal constructor, so no registry read
 * happens, and names come trimmed from FullName.
 */
using System.Collections;
using System.Data;
using DataAccessLayer;

namespace BusinessLayer
{
    public class EmployeeManager : CollectionBase
    {
        public void AddAll()
        {
            DataFactory df = new DataFactory();
            foreach (DataRow dr in df.dbGetAllStaff().Rows)
                List.Add(new Employee((int)dr["fldEmployeeID"], dr["FullName"].ToString().Trim()));
        }
    }
}
