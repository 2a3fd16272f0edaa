/*
 * Wraps the active Office item in a typed document object and keeps it in a list of IDocument
 * entries. The constructor checks which interop application it was given. For Outlook it takes the
 * first selected mail, for Excel the active workbook, and for Word the active document, and adds
 * one matching wrapper. Any other object leaves the list empty. Before an entry's path or save is
 * used, its client, project, year and subfolder must be set through IDocument.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using DataAccessLayer;
using BusinessLayer;
using Outlook = Microsoft.Office.Interop.Outlook;
using Excel = Microsoft.Office.Interop.Excel;
using Word = Microsoft.Office.Interop.Word;
using System.Windows.Forms;
using System.Collections;

namespace BusinessLayer
{
    public class DocManager : CollectionBase
    {
        private Excel.Application excelApp;
        private Word.Application wordApp;
        private Outlook.Application outlookApp;

        public DocManager(object DocObject)
        {
            // Only this branch is guarded. An exception, such as one from reading the selection,
            // shows the error box and leaves the list empty. An empty selection or a non-mail item
            // adds nothing and shows no message.
            if (DocObject is Outlook.Application)
            {
                try
                {
                    outlookApp = (Outlook.Application)DocObject;
                    Outlook.Selection sel = outlookApp.ActiveExplorer().Selection;
                    if (sel.Count > 0)
                    {
                        // Outlook collections start at index 1, so this is the first selected
                        // item. Only that one is wrapped, even when several are selected.
                        object item = sel[1];
                        if (item is Outlook.MailItem)
                        {
                            Outlook.MailItem mail = item as Outlook.MailItem;
                            // The file name is the subject, a space, and the received time as
                            // two-digit year, day, month, hour and minutes separated by dots,
                            // followed by .msg.
                            AddOutlookDoc(mail, mail.Subject + " " + mail.ReceivedTime.ToString("yy.d.M.H.mm") + ".msg");
                        }
                    }
                }
                catch
                {
                    MessageBox.Show("Please select an email prior to clicking on the save document button.", "Email not selected", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
            }
            else if (DocObject is Microsoft.Office.Interop.Excel.Application)
            {
                excelApp = (Excel.Application)DocObject;
                // No guard here. With no active workbook, or in Word no active document, the
                // exception reaches the caller.
                AddExcelDoc(excelApp, excelApp.ActiveWorkbook.Name);
            }
            else if (DocObject is Microsoft.Office.Interop.Word.Application)
            {
                wordApp = (Word.Application)DocObject;
                AddWordDoc(wordApp, wordApp.ActiveDocument.Name);

            }

        }


        public bool Contains(IDocument item)
        {
            return (List.Contains(item));
        }

        public int IndexOf(IDocument item)
        {
            return (List.IndexOf(item));
        }

        public void CopyTo(IDocument[] array, int index)
        {
            List.CopyTo(array, index);
        }

        public IDocument this[int index]
        {
            get
            {
                return ((IDocument)List[index]);
            }
            set
            {
                List[index] = value;
            }
        }

        public int AddExcelDoc(Excel.Application ExcelApp, string fileName)
        {
            ExcelDocument item = new ExcelDocument(ExcelApp, fileName);

            return (List.Add(item));
        }

        public int AddOutlookDoc(Outlook.MailItem OutlookMail, string fileName)
        {
            OutlookDocument item = new OutlookDocument(OutlookMail, fileName);

            return (List.Add(item));
        }

        public int AddWordDoc(Word.Application WordApp, string fileName)
        {
            WordDocument item = new WordDocument(WordApp, fileName);
            return (List.Add(item));
        }

        public void Remove(IDocument item)
        {
            List.Remove(item);
        }

        public void RemoveAll()
        {
            // Removes from the end, so each RemoveAt leaves unchanged the lower indices the loop
            // still has to visit.
            for (int i = List.Count - 1; i >= 0; i--)
            {
                List.RemoveAt(i);
            }
        }
    }

    /// <summary>
    /// Every stored document keeps this contract. The context setters are write-only, filePath is
    /// derived from them, and setDocument resets them to new empty objects.
    /// </summary>
    public interface IDocument
    {
        Client setClient { set; }
        Project setProject { set; }
        SubFolder setSubFolder { set; }
        string fileName { get; set; }
        string filePath { get; }
        Year setYear { get; set; }
        string docNote { get; set; }
        bool SaveToOTP();
        void setDocument();
    }
}
