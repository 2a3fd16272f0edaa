/*
 * Keeps WorkCode entries, each with an ID, a numeric code and a description, added singly or
 * loaded in full from the work code table. AddAll appends without clearing, so a second call
 * duplicates every entry. The typed indexer, Contains, IndexOf and CopyTo wrap the untyped
 * CollectionBase list.
 */
using System;
using System.Collections.Generic;
using DataAccessLayer;
using System.Data;
using System.Collections;

namespace BusinessLayer
{
    public class WorkCodeManager : CollectionBase
    {
        public WorkCodeManager()
        {

        }

        public bool Contains(WorkCode item)
        {
            return (List.Contains(item));
        }

        public int IndexOf(WorkCode item)
        {
            return (List.IndexOf(item));
        }
        public void CopyTo(WorkCode[] array, int index)
        {
            List.CopyTo(array, index);
        }

        public WorkCode this[int index]
        {
            get
            {
                return ((WorkCode)List[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        /// <summary>
        /// Returns the index the new work code received in the list.
        /// </summary>
        public int Add(int WorkCodeID, string WorkCodeNumeric, string WorkCodeDesc)
        {
            WorkCode item = new WorkCode();
            item.workCodeNumeric = WorkCodeNumeric;
            item.workCodeDesc = WorkCodeDesc;
            item.workCodeID = WorkCodeID;
            return (List.Add(item));
        }

        public void AddAll()
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            WorkCode w;
            dt = df.dbGetWorkCodes();
            foreach (DataRow dr in dt.Rows)
            {
                w = new WorkCode();
                // A DBNull or empty column converts to an empty string, so a missing numeric code
                // is stored as empty rather than null.
                if (dr["fldWorkCodeNumeric"].ToString().Length <1)
                {
                    w.workCodeNumeric ="";
                }
                else
                {
                    w.workCodeNumeric = dr["fldWorkCodeNumeric"].ToString().Trim();
                }
                // Unboxing cast, so fldWorkCodeID must be an int column, or the row throws
                // InvalidCastException after earlier rows were added.
                w.workCodeID = (int)dr["fldWorkCodeID"];
                w.workCodeDesc = dr["fldWorkCodeDesc"].ToString().Trim();
                List.Add(w);
            }
        }

        public void Remove(Client item)
        {
            List.Remove(item);
        }
    }
}
