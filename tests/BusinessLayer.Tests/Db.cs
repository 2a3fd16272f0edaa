/*
 * Provides shared setup for the business layer tests. The static constructor writes the registry
 * values the layer reads and creates the employee it treats as the current user. The static
 * helpers run parameterised SQL over a new connection per call to create contacts, work codes,
 * project descriptions and projects. Tag, a time-of-day stamp, is added to generated names so rows
 * from a run can be found again. Parallel test runs are turned off for the whole assembly because
 * tests change the same company row and registry key.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Microsoft.Win32;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace BusinessLayer.Tests
{
    // The registry values the layer reads, an employee of company 0 as the current user, and plain
    // parameterised SQL for the rows each test makes.
    static class Db
    {
        public static readonly int EmployeeID;
        /// <summary>
        /// HHmmssfff gives hours, minutes, seconds and milliseconds; for example, 14:30:05.123
        /// gives 143005123.
        /// </summary>
        public static readonly string Tag = DateTime.Now.ToString("HHmmssfff");

        /// <summary>
        /// Runs once, before the first use of any Db member, so the registry values exist before a
        /// test builds a business layer object. The employee ID is written only after the insert
        /// has returned it.
        /// </summary>
        static Db()
        {
            RegistryKey key = Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr");
            key.SetValue("SQLServer", "127.0.0.1,14330");
            key.SetValue("Instance", "STANDIN");
            key.SetValue("Database", "OfficeToolsPro");
            key.SetValue("SQLUser", "sa");
            key.SetValue("SQLPass", "standin");
            // The employee belongs to company 0, the same company the contacts and the company
            // settings use.
            EmployeeID = Insert("INSERT INTO tblEmployees (fldCompanyID, FullName, fldCurrent, fldSortOrder) VALUES (0, @p0, 1, 0)", "Staff " + Tag);
            key.SetValue("EmployeeID", EmployeeID.ToString());
            key.Close();
        }

        static SqlCommand Command(SqlConnection cn, string sql, object[] args)
        {
            SqlCommand cmd = new SqlCommand(sql, cn);
            for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@p" + i, args[i] ?? DBNull.Value);
            return cmd;
        }

        /// <summary>
        /// Each call opens and disposes its own connection. ExecuteScalar gives the first column of
        /// the first row, or null when no row comes back.
        /// </summary>
        public static object Scalar(string sql, params object[] args)
        {
            using (SqlConnection cn = new SqlConnection("Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=standin;"))
            {
                cn.Open();
                return Command(cn, sql, args).ExecuteScalar();
            }
        }

        /// <summary>
        /// SCOPE_IDENTITY() returns the identity made by this batch's insert as a numeric value,
        /// hence Convert.ToInt32. The SQL must insert into a table with an identity column.
        /// </summary>
        public static int Insert(string sql, params object[] args)
        {
            return Convert.ToInt32(Scalar(sql + "; SELECT SCOPE_IDENTITY()", args));
        }

        /// <summary>
        /// No Open call is needed because SqlDataAdapter.Fill opens and closes the connection
        /// itself. dt.Rows[0] throws when the query matches no row.
        /// </summary>
        public static DataRow Row(string sql, params object[] args)
        {
            using (SqlConnection cn = new SqlConnection("Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=standin;"))
            {
                DataTable dt = new DataTable();
                new SqlDataAdapter(Command(cn, sql, args)).Fill(dt);
                return dt.Rows[0];
            }
        }

        /// <summary>
        /// The returned Client carries only the name and the new ID; other fields keep their
        /// defaults.
        /// </summary>
        public static Client Contact(string name)
        {
            Client c = new Client();
            c.clientName = name + " " + Tag;
            c.clientID = Insert("INSERT INTO tblContacts (fldCompanyName, fldCompanyID, fldCurrent) VALUES (@p0, 0, 1)", c.clientName);
            return c;
        }

        public static WorkCode WorkCode(decimal unitPrice)
        {
            WorkCode wc = new WorkCode();
            wc.workCodeDesc = "Work " + Tag + " " + unitPrice;
            wc.workCodeID = Insert("INSERT INTO valTblWorkCodes (fldWorkCodeDesc, fldWorkCodeNumeric, fldCurrent, fldUnitPrice) VALUES (@p0, '9', 1, @p1)", wc.workCodeDesc, unitPrice);
            return wc;
        }

        public static int ProjectDesc(string name)
        {
            return Insert("INSERT INTO valTblProjectDescriptions (fldProjectDescription) VALUES (@p0)", name + " " + Tag);
        }

        /// <summary>
        /// Only YearValue of projectYear is set, so a new Project must already hold a year object.
        /// The project name stays unset for callers to fill.
        /// </summary>
        public static Project Project(Client c, int descID, int year, bool completed)
        {
            Project p = new Project();
            p.projectYear.YearValue = year;
            p.projectID = Insert("INSERT INTO tblProject (fldProjectContactID, fldProjectDescriptionID, fldProjectYear, fldProjectCompleted) VALUES (@p0, @p1, @p2, @p3)", c.clientID, descID, year, completed);
            return p;
        }

        // Sets columns of the company row for the length of one test; Dispose puts them back.
        public sealed class CompanySetting : IDisposable
        {
            readonly string column;
            readonly object old;
            public CompanySetting(string column, object value)
            {
                this.column = column;
                // The old value is read before the update so that Dispose can write it back,
                // including a NULL, which comes back as DBNull.Value. The column is joined into
                // the SQL text, so it must be a column name.
                old = Scalar("SELECT " + column + " FROM tblMyCompanyInfo WHERE fldCompanyID = 0");
                Scalar("UPDATE tblMyCompanyInfo SET " + column + " = @p0", value);
            }
            public void Dispose()
            {
                Scalar("UPDATE tblMyCompanyInfo SET " + column + " = @p0", old);
            }
        }
    }
}
