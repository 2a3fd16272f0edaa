using System;
using DataAccessLayer;
using System.Data;

namespace BusinessLayer
{
    public abstract class OfficeDocument : IDocument
    {
        #region Fields

        protected string FileName;
        protected Client client;
        protected Year year;
        protected Project project;
        protected SubFolder subfolder;
        protected string DocNote;

        #endregion

        #region Properties

        public string fileName { get { return FileName; } set { FileName = value; } }
        public string filePath
        {
            get
            {
                return this.getFileSavePath();
            }
        }
        public Client setClient { set { client = value; } }
        public Year setYear { get { return year; } set { year = value; } }
        public Project setProject { set { project = value; } }
        public SubFolder setSubFolder { set { subfolder = value; } }
        public string docNote { get { return DocNote; } set { DocNote = value; } }
        public void setDocument()
        {
            client = new Client();
            year = new Year();
            project = new Project();
            subfolder = new SubFolder();
        }
        #endregion

        #region Data Members
        protected DataFactory df = new DataFactory();
        #endregion

        #region Methods

        public abstract bool SaveToOTP();

        protected string getFileSavePath()
        {
            try
            {
                string path;
                DataTable myDocs = df.dbGetMyDocumentInfo();
                path = myDocs.Rows[0]["fldDocumentManageFoldersPath"].ToString().Trim();
                path = path + client.PathFriendlyClientName;
                switch (int.Parse(myDocs.Rows[0]["fldDocumentManageFoldersSelection"].ToString().Trim()))
                {
                    case 2:
                        path = path + project.PathFriendlyProjectName;
                        break;
                    case 3:
                        path = path + year.PathFriendlyYear + project.PathFriendlyProjectName;
                        break;
                    default:
                        break;
                }
                if (bool.Parse(myDocs.Rows[0]["fldDocManageFileType"].ToString()))
                    path = path + subfolder.PathFriendlySubFolderName;

                return path + FileName;
            }
            catch (Exception ex)
            {
                return ex.Message;
            }
        }

        #endregion
    }
}
