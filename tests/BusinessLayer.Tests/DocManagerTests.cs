/*
 * Checks that DocManager saves the item open in Excel, Word or Outlook into a folder tree under a
 * temporary root, built from client, year, project and subfolder, and records it in tblDocuments.
 * The test builds the application object with one open item and creates the client, project and
 * subfolder rows. It then sets three company settings for the save and afterwards checks the file
 * path and each linked column of the new record.
 */
using System;
using System.Data;
using System.IO;
using Xunit;
using Excel = Microsoft.Office.Interop.Excel;
using Outlook = Microsoft.Office.Interop.Outlook;
using Word = Microsoft.Office.Interop.Word;

namespace BusinessLayer.Tests
{
    public class DocManagerTests
    {
        [Theory]
        [InlineData("Excel", "Budget.xlsx")]
        [InlineData("Word", "Letter.docx")]
        [InlineData("Outlook", "Invoice 26.14.12.9.05.msg")]
        public void SavesTheOpenItemIntoTheClientFoldersAndRecordsIt(string office, string file)
        {
            object app;
            if (office == "Excel")
                app = new Excel.Application { ActiveWorkbook = new Excel.Workbook { Name = "Budget.xlsx" } };
            else if (office == "Word")
                app = new Word.Application { ActiveDocument = new Word.Document { Name = "Letter.docx" } };
            else
            {
                Outlook.Application outlook = new Outlook.Application();
                // The message's file name is expected as its subject plus its received time.
                // 2026-12-14 09:05 becomes "Invoice 26.14.12.9.05.msg": two-digit year, day,
                // month, hour and minutes.
                outlook.ActiveExplorer().AddToSelection(new Outlook.MailItem { Subject = "Invoice", ReceivedTime = new DateTime(2026, 12, 14, 9, 5, 0) });
                app = outlook;
            }
            // The slash, colon and question mark in the client name give the folder name
            // characters to drop.
            Client c = Db.Contact("A/R: " + office + "?");
            Project p = Db.Project(c, Db.ProjectDesc("Books"), 2026, false);
            p.projectName = "Books <2026>";
            SubFolder sub = new SubFolder { subFolderName = "Letters" };
            sub.subFolderID = Db.Insert("INSERT INTO valTblFileType (fldFileTypeDescription) VALUES ('Letters')");
            // Tag keeps each run's root folder separate. The trailing slash lets the expected path
            // be built by joining strings.
            string root = Path.Combine(Path.GetTempPath(), "otp-docs-" + Db.Tag) + "/";
            // The note is unique per office and run, so the record can be found by it afterwards.
            string note = office + " " + Db.Tag;

            using (new Db.CompanySetting("fldDocumentManageFoldersPath", root))
            using (new Db.CompanySetting("fldDocumentManageFoldersSelection", 3))
            using (new Db.CompanySetting("fldDocManageFileType", true))
            {
                // The manager is given the application, and its first document is used. The
                // setters supply the path parts and the record's link columns.
                IDocument doc = new DocManager(app)[0];
                doc.setClient = c;
                doc.setYear = p.projectYear;
                doc.setProject = p;
                doc.setSubFolder = sub;
                doc.docNote = note;
                // The settings go back at the end of the using blocks, before the checks, which
                // read only the file system and tblDocuments.
                Assert.True(doc.SaveToOTP());
            }

            // Characters that a path cannot hold are left out of the folder names.
            Assert.True(File.Exists(root + "AR " + office + " " + Db.Tag + "/2026/Books 2026/Letters/" + file));
            // Each link column is compared with the rows made above. The staff ID is the employee
            // Db registered as the current user.
            DataRow r = Db.Row("SELECT * FROM tblDocuments WHERE fldDocumentNote = @p0", note);
            Assert.Equal(file, r["fldDocumentFileName"]);
            Assert.Equal(c.clientID, r["fldDocumentCompanyID"]);
            Assert.Equal(p.projectID, r["fldDocumentProjectID"]);
            Assert.Equal(sub.subFolderID, r["fldDocumentFileTypeID"]);
            Assert.Equal(2026, r["fldDocumentYear"]);
            Assert.Equal(Db.EmployeeID, r["fldDocumentStaffID"]);
        }
    }
}
