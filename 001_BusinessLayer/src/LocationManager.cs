/*
 * Appends one Location per project-location row, with its ID and trimmed description. The (int)
 * cast needs fldLocationID to arrive as an Int32, or the unboxing throws.
 */
using System.Collections;
using System.Data;
using DataAccessLayer;

namespace BusinessLayer
{
    public class LocationManager : CollectionBase
    {
        public void AddProjectLocations()
        {
            DataFactory df = new DataFactory();
            Location l;
            foreach (DataRow dr in df.dbGetProjectLocations().Rows)
            {
                l = new Location();
                l.LocationID = (int)dr["fldLocationID"];
                l.LocationDesc = dr["fldLocationDesc"].ToString().Trim();
                List.Add(l);
            }
        }
    }
}
