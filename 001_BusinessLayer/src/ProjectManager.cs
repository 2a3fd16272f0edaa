/*
 * Collects Project objects, either built from given values or loaded from the database by project
 * ID, by client, by client and year, and by completion state. Every loader turns each returned row
 * into a new Project the same way and appends it. None clears the list first, so calling two
 * loaders merges their results and a repeated call adds duplicates. The typed indexer, Contains,
 * IndexOf, CopyTo and Remove wrap the untyped CollectionBase list.
 */
using System;
using System.Collections.Generic;
using DataAccessLayer;
using System.Data;
using System.Collections;

namespace BusinessLayer
{
    public class ProjectManager : CollectionBase
    {


        public ProjectManager()
        {

        }

        public bool Contains(Project item)
        {
            return (List.Contains(item));
        }

        public int IndexOf(Project item)
        {
            return (List.IndexOf(item));
        }
        public void CopyTo(Project[] array, int index)
        {
            List.CopyTo(array, index);
        }

        public Project this[int index]
        {
            get
            {
                return ((Project)List[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        /// <summary>
        /// Returns the index the new project received. Setting projectYear.YearValue requires new
        /// Project() to supply a non-null projectYear.
        /// </summary>
        public int Add(int ProjectID, int ProjectYear, string ProjectName)
        {
            Project item = new Project();
            item.projectID = ProjectID;
            item.projectYear.YearValue = ProjectYear;
            item.projectName = ProjectName;

            return (List.Add(item));
        }

        /// <summary>
        /// Appends every row returned for the ID, so zero, one or several projects may be added.
        /// Nothing is returned.
        /// </summary>
        public void Add(int ProjectID)
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            dt = df.dbGetProjectDesc(ProjectID);
            Project p;
            foreach (DataRow dr in dt.Rows)
            {
                p = new Project();
                // These are unboxing casts, so the columns must hold int values. A DBNull or
                // another numeric type throws InvalidCastException and stops the loop, with the
                // earlier rows already added.
                p.projectID = (int)dr["fldProjectID"];
                p.projectYear.YearValue = (int)dr["fldProjectYear"];
                // Trimmed to drop surrounding whitespace, such as the padding of fixed-width text
                // columns.
                p.projectName = dr["LongDesc"].ToString().Trim();
                List.Add(p);
            }
        }

        public void AddAll(int ClientID)
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            dt = df.dbGetClientProjects(ClientID);
            Project p;
            foreach (DataRow dr in dt.Rows)
            {
                p = new Project();
                p.projectID = (int)dr["fldProjectID"];
                p.projectYear.YearValue = (int)dr["fldProjectYear"];
                p.projectName = dr["LongDesc"].ToString().Trim();
                List.Add(p);
            }
        }

        /// <summary>
        /// Same row mapping as AddAll, but the rows come from the uncompleted-projects query for
        /// the client.
        /// </summary>
        public void AddAllUncompleted(int ClientID)
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            dt = df.dbGetClientProjectsUncompleted(ClientID);
            Project p;
            foreach (DataRow dr in dt.Rows)
            {
                p = new Project();
                p.projectID = (int)dr["fldProjectID"];
                p.projectYear.YearValue = (int)dr["fldProjectYear"];
                p.projectName = dr["LongDesc"].ToString().Trim();
                List.Add(p);
            }
        }

        /// <summary>
        /// Overload that also passes aYear to the client-projects query. The rows are mapped and
        /// appended as in the other loaders.
        /// </summary>
        public void AddAll(int ClientID, int aYear)
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            dt = df.dbGetClientProjects(ClientID, aYear);
            Project p;
            foreach (DataRow dr in dt.Rows)
            {
                p = new Project();
                p.projectID = (int)dr["fldProjectID"];
                p.projectYear.YearValue = (int)dr["fldProjectYear"];
                p.projectName = dr["LongDesc"].ToString().Trim();
                List.Add(p);
            }
        }

        /// <summary>
        /// Uncompleted-projects query with the year added. Rows are appended without clearing
        /// existing entries.
        /// </summary>
        public void AddAllUncompleted(int ClientID, int aYear)
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            dt = df.dbGetClientProjectsUncompleted(ClientID, aYear);
            Project p;
            foreach (DataRow dr in dt.Rows)
            {
                p = new Project();
                p.projectID = (int)dr["fldProjectID"];
                p.projectYear.YearValue = (int)dr["fldProjectYear"];
                p.projectName = dr["LongDesc"].ToString().Trim();
                List.Add(p);
            }
        }

        public void Remove(Project item)
        {
            List.Remove(item);
        }
    }
}
