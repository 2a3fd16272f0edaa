/*
 * Saves the active Excel workbook into a folder tree built from stored settings and the chosen
 * client, project, year and subfolder, then records the saved file in the database.
 * getFileSavePath reads the first settings row to build the path, and filePath exposes that
 * result. SaveToOTP creates the folder when it is missing, saves the workbook and writes the
 * document record. The client, project, year and subfolder fields start null, so they must be set,
 * or setDocument called, before filePath or SaveToOTP is used.
 */
using System;
using DataAccessLayer;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Windows.Forms;
using Excel = Microsoft.Office.Interop.Excel;

namespace BusinessLayer
{
    public class ExcelDocument : IDocument
    {
        #region Fields

        Excel.Application ExcelApp;
        string FileName;
        Client client;
        Year year;
        Project project;
        SubFolder subfolder;
        string DocNote;

        #endregion

        #region Properties

        public string fileName { get { return FileName; } set { FileName = value; } }
        public string filePath
        {
            get
            {
                // Recomputed on every read. Each read queries the settings table and throws if a
                // needed context field is still null.
                return this.getFileSavePath();
            }
        }
        public Client setClient { set { client = value; } }
        public Year setYear { get { return year; } set { year = value; } }
        public Project setProject { set { project = value; } }
        public SubFolder setSubFolder { set { subfolder = value; } }
        public string docNote { get { return DocNote; } set { DocNote = value; } }
        /// <summary>
        /// Replaces all four context fields with new empty objects, so path building works on
        /// defaults instead of null references.
        /// </summary>
        public void setDocument()
        {
            client = new Client();
            year = new Year();
            project = new Project();
            subfolder = new SubFolder();
        }
        #endregion

        #region Data Members
        DataFactory df = new DataFactory();
        /// <summary>
        /// Missing.Value is passed for each optional COM argument of SaveAs that keeps its default.
        /// </summary>
        object oMissing = System.Reflection.Missing.Value;
        #endregion

        #region Methods

        public ExcelDocument(Excel.Application excelApp, string fileName)
        {
            ExcelApp = excelApp;
            FileName = fileName;
        }

        public bool SaveToOTP()
        {
            try
            {
                object saveFilePath = this.getFileSavePath();
                System.Globalization.CultureInfo culture = new System.Globalization.CultureInfo("en-US");
                // create directory if it doesn't exist
                if (Directory.Exists(getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\'))))
                {
                    // Saves in Open XML workbook format with an en-US CultureInfo as the last
                    // argument, whatever format the workbook had before.
                    ExcelApp.ActiveWorkbook.SaveAs(saveFilePath, Excel.XlFileFormat.xlOpenXMLWorkbook, oMissing, oMissing,
                        oMissing, oMissing, Excel.XlSaveAsAccessMode.xlNoChange, oMissing, oMissing, oMissing, oMissing, culture);
                }
                else
                {
                    // The folder is the full save path cut at its last backslash, that is, the
                    // path without the file name.
                    Directory.CreateDirectory(getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\')));
                    ExcelApp.ActiveWorkbook.SaveAs(saveFilePath, Excel.XlFileFormat.xlOpenXMLWorkbook, oMissing, oMissing,
                        oMissing, oMissing, Excel.XlSaveAsAccessMode.xlNoChange, oMissing, oMissing, oMissing, oMissing, culture);
                }
                // The record stores the name and path joined by # with a trailing #. It also
                // stores today's date in both date fields, the folder part of the path and the
                // year value.
                df.dbCreateDocumentRecord(client.clientID, FileName + "#" + getFileSavePath() + "#", DocNote, project.projectID, "Microsoft Excel Worksheet", DateTime.Today, DateTime.Today, subfolder.subFolderID, FileName, ".xls", getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\')), year.YearValue);
            }
            catch (Exception e)
            {
                // Any failure is shown and reported as false, whether in path building, directory
                // creation, saving or the insert. If the save succeeded before the insert failed,
                // the file stays on disk without a record.
                MessageBox.Show(e.Message + "\nSaveToOTP:ExcelDocument");
                return false;
            }
            return true;
        }

        private string getFileSavePath()
        {
            try
            {
                string path;
                // Only the first settings row is used. An empty table throws, and the rethrow
                // below passes that to SaveToOTP or the filePath caller.
                DataTable myDocs = df.dbGetMyDocumentInfo();
                path = myDocs.Rows[0]["fldDocumentManageFoldersPath"].ToString().Trim();
                path = path + client.PathFriendlyClientName;
                // Selection 2 appends the project segment, and 3 appends year then project. Any
                // other number adds nothing after the client segment, and a non-numeric value
                // throws FormatException. Example: selection 3 with the file-type flag on gives
                // base, client, year, project, subfolder and file name, in that order.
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
                // The flag must parse as True or False. When true, the subfolder name plus a
                // backslash is appended, or nothing if that name is null.
                if (bool.Parse(myDocs.Rows[0]["fldDocManageFileType"].ToString()))
                    path = path + subfolder.PathFriendlySubFolderName;

                return path + FileName;
            }
            catch (Exception)
            {
                throw;
            }
        }

        #endregion
    }
}
