namespace DataAccessLayer
{
    using System.Data;
    using System.Data.SqlClient;

    // The Schedulizer's connection to the database named in the registry (see DBBase).
    public class databaseManager : DBBase
    {
        public databaseManager()
        {
            Open();
        }

        public SqlDataReader GetDataSet(string sql, params SqlParameter[] parameters)
        {
            return ExecuteReader(sql, CommandType.Text, parameters);
        }

        public void Disconnect()
        {
            Close();
        }
    }
}
