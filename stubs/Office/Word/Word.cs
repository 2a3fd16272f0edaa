// Stand-in for the Microsoft Word interop library (Microsoft.Office.Interop.Word):
// the application's active document and its SaveAs, which writes the document file.
using System.IO;

namespace Microsoft.Office.Interop.Word
{
    public class Application
    {
        public Document ActiveDocument { get; set; }
    }

    public class Document
    {
        public string Name { get; set; }

        // Writes the document at FileName; afterwards the document carries the new file's name, as in Word.
        public void SaveAs(ref object FileName)
        {
            string path = FileName.ToString();
            File.WriteAllText(path, "Document " + Name + "\r\n");
            Name = Path.GetFileName(path.Replace('\\', '/'));
        }
    }
}
