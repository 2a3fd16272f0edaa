using System;
using System.IO;
using System.Windows.Forms;
using Outlook = Microsoft.Office.Interop.Outlook;

namespace BusinessLayer
{
    public class OutlookDocument : OfficeDocument
    {
        #region Fields

        Outlook.MailItem OutlookMail;

        #endregion

        #region Methods

        public OutlookDocument(Outlook.MailItem outlookMail, string fileName)
        {
            OutlookMail = outlookMail;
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
                OutlookMail.SaveAs(saveFilePath.ToString(), Outlook.OlSaveAsType.olMSG);
                df.dbCreateDocumentRecord(client.clientID, FileName + "#" + getFileSavePath() + "#", DocNote, project.projectID, "Microsoft Outlook Message", DateTime.Today, DateTime.Today, subfolder.subFolderID, FileName, Path.GetExtension(FileName), folder, year.YearValue);
            }
            catch (Exception e)
            {
                MessageBox.Show(e.Message + "\nSaveToOTP:OutlookDocument");
                return false;
            }
            return true;
        }

        #endregion
    }
}
