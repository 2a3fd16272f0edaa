/*
 * Holds SubFolder entries, each made of an ID and a name, either added one at a time or loaded
 * from the database's file type rows. SubFolder also supplies the folder segment that document
 * save paths append when the file-type setting is on.
 */
using System;
using System.Collections.Generic;
using DataAccessLayer;
using System.Data;
using System.Collections;

namespace BusinessLayer
{
    public class SubFolderManager: CollectionBase
    {
        public SubFolderManager()
        {

        }

        public bool Contains(SubFolder item)
        {
            return (List.Contains(item));
        }

        public int IndexOf(SubFolder item)
        {
            return (List.IndexOf(item));
        }
        public void CopyTo(SubFolder[] array, int index)
        {
            List.CopyTo(array, index);
        }

        public SubFolder this[int index]
        {
            get
            {
                return ((SubFolder)List[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        /// <summary>
        /// Returns the index of the new entry in the list.
        /// </summary>
        public int Add(int SubFolderID, string SubFolderName)
        {
            SubFolder item = new SubFolder();
            item.subFolderID = SubFolderID;
            item.subFolderName= SubFolderName;
            return (List.Add(item));
        }

        /// <summary>
        /// Appends one SubFolder per row without clearing. fldFileTypeID becomes the ID and the
        /// trimmed description becomes the name. The ID cast needs an int column, or the row throws
        /// InvalidCastException.
        /// </summary>
        public void AddAll()
        {
            DataTable dt = new DataTable();
            DataFactory df = new DataFactory();
            SubFolder s;
            dt = df.dbGetSubFolders();
            foreach (DataRow dr in dt.Rows)
            {
                s = new SubFolder();
                s.subFolderID = (int)dr["fldFileTypeID"];
                s.subFolderName = dr["fldFileTypeDescription"].ToString().Trim();
                List.Add(s);
            }
        }

        public void Remove(SubFolder item)
        {
            List.Remove(item);
        }
    }
    
    public class SubFolder
    {
        int SubFolderID;
        string  SubFolderName;

        public SubFolder()
        {

        }
        public int subFolderID
        {
            get { return SubFolderID; }
            set { SubFolderID = value; }
        }
        public string subFolderName
        {
            get { return SubFolderName; }
            set { SubFolderName = value; }
        }
        /// <summary>
        /// Returns the name with a trailing backslash, ready to join into a path; for example,
        /// 'Invoices' gives 'Invoices\'. A null name gives an empty string, while an empty name
        /// still gives a lone backslash.
        /// </summary>
        public string PathFriendlySubFolderName
        {
            get
            {
                if (SubFolderName != null)
                {
                    return SubFolderName + @"\";
                }
                else return "";
            }
        }

    }
}
