/*
 * Appends one Client per contact row, taking the ID from fldContactID and the trimmed company
 * name. Each AddAll call adds to whatever is already in the list.
 */
using System.Collections;
using System.Data;
using DataAccessLayer;

namespace BusinessLayer
{
    public class ClientManager : CollectionBase
    {
        public void AddAll()
        {
            DataFactory df = new DataFactory();
            Client c;
            foreach (DataRow dr in df.dbGetContactInfo().Rows)
            {
                c = new Client();
                c.clientID = (int)dr["fldContactID"];
                c.clientName = dr["fldCompanyName"].ToString().Trim();
                List.Add(c);
            }
        }
    }
}
