// Stand-in for the Microsoft Outlook interop library (Microsoft.Office.Interop.Outlook):
// the explorer selection and the mail item that 001 BusinessLayer saves as a document.
// Other members (namespace, folders, items, appointments, contacts) live in their own files.
using System;
using System.Collections.Generic;
using System.IO;

namespace Microsoft.Office.Interop.Outlook
{
    public enum OlSaveAsType
    {
        olMSG = 3
    }

    public partial class Application
    {
        private Explorer _explorer;

        public Explorer ActiveExplorer()
        {
            if (_explorer == null) _explorer = new Explorer();
            return _explorer;
        }
    }

    public partial class Explorer
    {
        private readonly Selection _selection = new Selection();

        public Selection Selection { get { return _selection; } }

        public void AddToSelection(object Item)
        {
            _selection.Items.Add(Item);
        }
    }

    public partial class Selection
    {
        internal readonly List<object> Items = new List<object>();

        public int Count { get { return Items.Count; } }

        // Outlook collections are 1-based.
        public object this[object Index] { get { return Items[Convert.ToInt32(Index) - 1]; } }
    }

    public partial class MailItem
    {
        private DateTime _receivedTime = DateTime.Now;

        public string Subject { get; set; }

        public DateTime ReceivedTime { get { return _receivedTime; } set { _receivedTime = value; } }

        // Writes the mail as a plain-text message file at Path.
        public void SaveAs(string Path, object Type = null)
        {
            File.WriteAllText(Path, "Subject: " + Subject + "\r\nReceived: " + ReceivedTime.ToString("R") + "\r\n");
        }
    }
}
