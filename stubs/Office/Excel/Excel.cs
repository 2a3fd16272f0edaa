// Stand-in for the Microsoft Excel interop library (Microsoft.Office.Interop.Excel):
// the application's active workbook and its SaveAs, which writes the workbook file.
using System.IO;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlFileFormat
    {
        xlOpenXMLWorkbook = 51
    }

    public enum XlSaveAsAccessMode
    {
        xlNoChange = 1
    }

    public class Application
    {
        public Workbook ActiveWorkbook { get; set; }
    }

    public class Workbook
    {
        public string Name { get; set; }

        // Writes the workbook at Filename; afterwards the workbook carries the new file's name, as in Excel.
        public void SaveAs(object Filename, object FileFormat, object Password, object WriteResPassword,
            object ReadOnlyRecommended, object CreateBackup, XlSaveAsAccessMode AccessMode, object ConflictResolution,
            object AddToMru, object TextCodepage, object TextVisualLayout, object Local)
        {
            string path = Filename.ToString();
            File.WriteAllText(path, "Workbook " + Name + " (" + FileFormat + ")\r\n");
            Name = Path.GetFileName(path.Replace('\\', '/'));
        }
    }
}
