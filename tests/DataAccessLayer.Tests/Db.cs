using System;
using System.Data.SqlClient;
using Microsoft.Win32;

namespace DataAccessLayer.Tests
{
    // Gives the registry back the employee it named before the tests signed in as their own.
    public sealed class SignIn : IDisposable
    {
        readonly object prior = Registry.CurrentUser.OpenSubKey(@"Software\Dormetro\SecAttr")?.GetValue("EmployeeID");
        public void Dispose()
        {
            if (prior != null) Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr").SetValue("EmployeeID", prior);
        }
    }

    // Makes the rows a test needs, and reads back what DataFactory wrote, through the SQL Server stand-in.
    static class Db
    {
        const string Conn = "Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=OfficeTools1;";
        public static readonly string Tag = DateTime.UtcNow.Ticks.ToString().Substring(8);
        static readonly Lazy<int> employee = new Lazy<int>(() => Insert("tblEmployees", "FullName", "Staff " + Tag, "fldCompanyID", 0,
            "fldCurrent", true, "fldCurrentlyLoggedIn", true, "fldSortOrder", 1.0, "fldIPAddress", "10.9." + Tag, "fldTimeCardSummaryListShowStartEndTimes", true));
        public static int EmployeeID => employee.Value;

        // DataFactory as the programs create it, signed in as this run's employee.
        public static DataFactory Df()
        {
            using (var key = Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr"))
            {
                key.SetValue("SQLServer", "127.0.0.1,14330");
                key.SetValue("Instance", "STANDIN");
                key.SetValue("Database", "OfficeToolsPro");
                key.SetValue("SQLUser", "sa");
                key.SetValue("SQLPass", "standin");
                key.SetValue("EmployeeID", EmployeeID.ToString());
            }
            return new DataFactory();
        }

        static SqlCommand Command(SqlConnection c, string sql, object[] args)
        {
            var cmd = new SqlCommand(sql, c);
            for (int i = 0; i < args.Length; i++)
                cmd.Parameters.AddWithValue("@p" + i, args[i] ?? DBNull.Value);
            return cmd;
        }

        // Scalar("SELECT x FROM t WHERE id = @p0", id)
        public static object Scalar(string sql, params object[] args)
        {
            using (var c = new SqlConnection(Conn))
            {
                c.Open();
                return Command(c, sql, args).ExecuteScalar();
            }
        }

        public static void Exec(string sql, params object[] args) => Scalar(sql, args);

        // Insert("tblX", "fldA", 1, "fldB", "x") returns the new identity value (0 for tables without one).
        public static int Insert(string table, params object[] namesAndValues)
        {
            var names = new string[namesAndValues.Length / 2];
            var marks = new string[names.Length];
            var values = new object[names.Length];
            for (int i = 0; i < names.Length; i++)
            {
                names[i] = (string)namesAndValues[2 * i];
                marks[i] = "@p" + i;
                values[i] = namesAndValues[2 * i + 1];
            }
            var id = Scalar("INSERT INTO " + table + " (" + string.Join(", ", names) + ") VALUES (" + string.Join(", ", marks) + "); SELECT CONVERT(int, SCOPE_IDENTITY())", values);
            return id is DBNull || id == null ? 0 : Convert.ToInt32(id);
        }
    }
}
