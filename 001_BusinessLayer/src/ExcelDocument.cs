using System;
using DataAccessLayer;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Windows.Forms;
using Excel = Microsoft.Office.Interop.Excel;

namespace BusinessLayer
{
    public class ExcelDocument : OfficeDocument
    {
        #region Fields

        Excel.Application ExcelApp;

        #endregion

        #region Data Members
        object oMissing = System.Reflection.Missing.Value;
        #endregion

        #region Methods

        public ExcelDocument(Excel.Application excelApp, string fileName)
        {
            ExcelApp = excelApp;
            FileName = fileName;
        }

        public override bool SaveToOTP()
        {
            try
            {
                object saveFilePath = this.getFileSavePath();
                System.Globalization.CultureInfo culture = new System.Globalization.CultureInfo("en-US");
                // create directory if it doesn't exist
                if (Directory.Exists(getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\'))))
                {
                    ExcelApp.ActiveWorkbook.SaveAs(saveFilePath, Excel.XlFileFormat.xlOpenXMLWorkbook, oMissing, oMissing,
                        oMissing, oMissing, Excel.XlSaveAsAccessMode.xlNoChange, oMissing, oMissing, oMissing, oMissing, culture);
                }
                else
                {
                    Directory.CreateDirectory(getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\')));
                    ExcelApp.ActiveWorkbook.SaveAs(saveFilePath, Excel.XlFileFormat.xlOpenXMLWorkbook, oMissing, oMissing,
                        oMissing, oMissing, Excel.XlSaveAsAccessMode.xlNoChange, oMissing, oMissing, oMissing, oMissing, culture);
                }
                df.dbCreateDocumentRecord(client.clientID, FileName + "#" + getFileSavePath() + "#", DocNote, project.projectID, "Microsoft Excel Worksheet", DateTime.Today, DateTime.Today, subfolder.subFolderID, FileName, ".xls", getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\')).ToString(), year.YearValue);
            }
            catch (Exception e)
            {
                MessageBox.Show(e.Message + "\nSaveToOTP:ExcelDocument");
                return false;
            }
            return true;
        }

        #endregion
    }
}
