using System;
using System.IO;
using System.Windows.Forms;
using Word = Microsoft.Office.Interop.Word;

namespace BusinessLayer
{
    public class WordDocument : OfficeDocument
    {
        #region Fields

        Word.Application WordApp;

        #endregion

        #region Methods

        public WordDocument(Word.Application wordApp, string fileName)
        {
            WordApp = wordApp;
            FileName = fileName;
        }

        public override bool SaveToOTP()
        {
            try
            {
                object saveFilePath = this.getFileSavePath();
                string folder = getFileSavePath().Substring(0, getFileSavePath().LastIndexOf('\\'));
                // create directory if it doesn't exist
                if (!Directory.Exists(folder)) Directory.CreateDirectory(folder);
                WordApp.ActiveDocument.SaveAs(ref saveFilePath);
                df.dbCreateDocumentRecord(client.clientID, FileName + "#" + getFileSavePath() + "#", DocNote, project.projectID, "Microsoft Word Document", DateTime.Today, DateTime.Today, subfolder.subFolderID, FileName, Path.GetExtension(FileName), folder, year.YearValue);
            }
            catch (Exception e)
            {
                MessageBox.Show(e.Message + "\nSaveToOTP:WordDocument");
                return false;
            }
            return true;
        }

        #endregion
    }
}
