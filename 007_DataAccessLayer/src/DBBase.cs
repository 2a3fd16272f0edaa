/*
 * Gives derived data-access classes a SQL Server connection string built from per-user registry
 * values, plus helpers that run text or stored-procedure commands on one shared connection. The
 * constructor builds the string, and Open must then be called before any Execute method: it
 * creates the connection and a command and reads the employee ID. Callers stage parameters with
 * CreateParameters and then AddParameters. Every Execute method creates a new command, binds it to
 * the open connection and parameters through PrepareCommand, runs it and detaches the parameters.
 * Dispose closes the connection and drops the command and connection references.
 */
namespace DataAccessLayer
{
	using System;
	using System.Data;
    using Microsoft.Win32;
	using System.Data.SqlClient;

	public class DBBase : IDisposable
	{

		// Declare variables
		private SqlConnection sqlConnection;
		private SqlCommand sqlCommand;
		/// <summary>
		/// Staged by CreateParameters and AddParameters, then reused by every Execute call that
		/// does not pass its own array, until it is replaced.
		/// </summary>
		private SqlParameter[] sqlParameters;
        private string strServerInstanceName;
		private string strConnection;                    
		protected string EmployeeID;

		protected DBBase()      
		{
			// Server and database pieces already end in a semicolon and the user is followed by a
			// literal one, so plain concatenation yields pairs like Server=HOST\INST;Initial
			// Catalog=DB;...
			strConnection = "Server=" + getSQLServerName() + "Initial Catalog=" + getActiveDatabase() + "Persist Security Info=True;User ID=" + getSQLUser() + ";Password=" + getSQLPass() + ";";
		}

        private string getSQLUser()
        {

            try
            {
                RegistryKey userNameKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\Dormetro\SecAttr");
                // The second GetValue argument is the default used when the value is absent; the
                // catch covers a missing key, where OpenSubKey returns null and the call throws.
                String userNameVal = (String)userNameKey.GetValue("SQLUser", "sa");
                return userNameVal;
            }
            catch (Exception ex)
            {
                return "sa";
            }
        }

        private string getSQLPass() 
        {
      
            try
            {
                RegistryKey passwordKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\Dormetro\SecAttr");
                String passwordVal = (String)passwordKey.GetValue("SQLPass", "");
                return passwordVal;
            }
            catch (Exception ex)
            {
                return "";
            } 
        }

        private string getSQLServerName()
        {
            RegistryKey SecAttrKey = Microsoft.Win32.Registry.CurrentUser;
            {
                SecAttrKey = SecAttrKey.OpenSubKey(@"Software\Dormetro\SecAttr", false);
                try
                {
                    // A missing value makes ToString throw, so the server falls back to the local
                    // machine name.
                    strServerInstanceName = SecAttrKey.GetValue("SQLServer").ToString();
                }
                catch
                {
                    strServerInstanceName = System.Environment.MachineName;
                }

                try
                {
                    // Appends the instance and the closing semicolon, e.g. SQLServer HOST with
                    // Instance INST gives HOST\INST;, and without an Instance value the fixed
                    // instance name in the catch is used.
                    strServerInstanceName = strServerInstanceName + "\\" + SecAttrKey.GetValue("Instance").ToString() + ";";
                }
                catch
                {
                    strServerInstanceName += "\\NORTH40SYSTEMS;";
                }
                return strServerInstanceName;
            }
        }


        private void getEmployeeID()
        {
            RegistryKey SecAttrKey = Microsoft.Win32.Registry.CurrentUser;
            {
                SecAttrKey = SecAttrKey.OpenSubKey(@"Software\Dormetro\SecAttr", false);
                // Unlike the other registry readers this has no fallback, so a missing key or
                // value throws out of Open.
                EmployeeID = SecAttrKey.GetValue("EmployeeID").ToString();
            }
        }

        private string getActiveDatabase()
        {
            try
            {
                RegistryKey SecAttrKey = Microsoft.Win32.Registry.CurrentUser;
                SecAttrKey = SecAttrKey.OpenSubKey(@"Software\Dormetro\SecAttr", false);
                // The trailing semicolon separates the catalog from the next key in the connection
                // string.
                return SecAttrKey.GetValue("Database").ToString() + ";";
            }
            catch
            {
                return "OfficeToolsPro;";
            }
        }

		protected internal SqlConnection Connection
		{
			get
			{
				return sqlConnection;
			}
		}

		/// <summary>
		/// Setting this after construction only affects connections created by later Open calls.
		/// </summary>
		protected internal string ConnectionString
		{
			get
			{
				return strConnection;
			}
			set
			{
				strConnection = value;
			}
		}

		protected SqlCommand Command
		{
			get
			{
				return sqlCommand;
			}
			set
			{
				sqlCommand = value;
			}
		}

		protected SqlParameter[] Parameters
		{
			get
			{
				return sqlParameters;
			}
			set
			{
				sqlParameters = value;
			}
		}

		// Opens a connection
		public void Open()
		{
			// Each call replaces the connection with a new one built from the current
			// ConnectionString, so the state check below sees a freshly created connection.
			sqlConnection = new SqlConnection();
			sqlConnection.ConnectionString = ConnectionString;
			if (sqlConnection.State != ConnectionState.Open)
			{
				sqlConnection.Open();
			}
			sqlCommand = new SqlCommand();
			getEmployeeID();
		}

		// Close the database
		public void Close()
		{
			if (sqlConnection.State != ConnectionState.Closed)
			{
				sqlConnection.Close();
			}
		}

		// Dispose method
		public void Dispose()
		{
			Close();
			sqlCommand = null;
			sqlConnection = null;
		}

		protected void CreateParameters(int paramsCount)
		{
			SqlParameter[] arParams = new SqlParameter[paramsCount];
			for (int i = 0; i < paramsCount; i++)
				arParams[i] = new SqlParameter();
			sqlParameters = arParams;
		}

		protected void AddParameters(int index, string paramName,
			SqlDbType dbType, int size, object objValue)
		{
			// An index at or past the array length is silently ignored, so CreateParameters must
			// have sized the array first.
			if (index < sqlParameters.Length)
			{
				sqlParameters[index].ParameterName = paramName;
				sqlParameters[index].SqlDbType = dbType;
				sqlParameters[index].Direction = ParameterDirection.Input;
				sqlParameters[index].Size = size;
				sqlParameters[index].Value = objValue;
			}
		}

		/// <summary>
		/// Same as the overload above but leaves Size at its default.
		/// </summary>
		protected void AddParameters(int index, string paramName,
			SqlDbType dbType, object objValue)
		{
			if (index < sqlParameters.Length)
			{
				sqlParameters[index].ParameterName = paramName;
				sqlParameters[index].SqlDbType = dbType;
				sqlParameters[index].Direction = ParameterDirection.Input;
				sqlParameters[index].Value = objValue;
			}
		}

		private void AttachParameters(SqlCommand command, SqlParameter[] commandParameters)
		{
			foreach (SqlParameter p in commandParameters)
			{
				// Only InputOutput parameters get DBNull substituted for a null Value; other
				// directions are attached as they are.
				if (p.Direction == ParameterDirection.InputOutput && p.Value == null)
				{
					p.Value = DBNull.Value;
				}
				command.Parameters.Add(p);
			}
		}

		protected DataTable ExecuteDataTable(string cText, CommandType cType)
		{

			sqlCommand = new SqlCommand();
			PrepareCommand(cText, cType, Parameters);
			DataTable returnTable = new DataTable();
			SqlDataAdapter da = new SqlDataAdapter();
			da.SelectCommand = sqlCommand;
			da.Fill(returnTable);
			// Clearing detaches the shared SqlParameter objects, since a parameter can belong to
			// only one collection at a time, which lets the next Execute call attach the same
			// array again.
			sqlCommand.Parameters.Clear();
			return returnTable;
		}

		protected int ExecuteNonQuery(string cText, CommandType cType)
		{
			sqlCommand = new SqlCommand();
			PrepareCommand(cText, cType, Parameters);
			int retValue = sqlCommand.ExecuteNonQuery();
			sqlCommand.Parameters.Clear();
			return retValue;
		}

		protected object ExecuteScalar(string cText,
			CommandType cType)
		{
			sqlCommand = new SqlCommand();

			PrepareCommand(cText, cType, Parameters);
			object returnValue = sqlCommand.ExecuteScalar();
			sqlCommand.Parameters.Clear();
			return returnValue;
		}

		private void PrepareCommand(string cText,
			CommandType cType,
			SqlParameter[] cParam)
		{
			sqlCommand.Connection = Connection;
			sqlCommand.CommandText = cText;
			sqlCommand.CommandType = cType;
			if (cParam != null)
			{
				AttachParameters(sqlCommand, cParam);
			}
		}

		protected SqlDataReader ExecuteReader(string cText, CommandType cType)
		{
			sqlCommand = new SqlCommand();
			PrepareCommand(cText, cType, Parameters);
			// The reader is returned open and still uses the connection, so the caller must close
			// it.
			SqlDataReader returnReader = sqlCommand.ExecuteReader();
			sqlCommand.Parameters.Clear();
			return returnReader;
		}

		protected SqlDataReader ExecuteReader(string cText,
			CommandType cType, SqlParameter[] commandParameters)
		{
			// Uses the array passed in rather than the staged Parameters field, which is left
			// untouched.
			sqlCommand = new SqlCommand();
			PrepareCommand(cText, cType, commandParameters);
			SqlDataReader returnReader;
			returnReader = sqlCommand.ExecuteReader();
			// Detach the SqlParameters from the command object, so they can be used again
			sqlCommand.Parameters.Clear();
			return returnReader;
		}

	}
}
