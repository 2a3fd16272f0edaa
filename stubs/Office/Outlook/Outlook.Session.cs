// Stand-in for the Microsoft Outlook interop library (Microsoft.Office.Interop.Outlook): the application, its
// MAPI namespace and the folders that 002 EventManager reads and writes. One session is kept in memory for
// the process (every Application shares it, as every client shares the running Outlook): Inbox (with its
// subfolders), Sent Mail, Contacts and Calendar. Saved or moved items get entry IDs and can be found again.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace Microsoft.Office.Interop.Outlook
{
    public enum OlDefaultFolders
    {
        olFolderSentMail = 5,
        olFolderInbox = 6,
        olFolderCalendar = 9,
        olFolderContacts = 10
    }

    public enum OlItemType
    {
        olMailItem = 0,
        olAppointmentItem = 1,
        olContactItem = 2
    }

    public enum OlImportance
    {
        olImportanceLow = 0,
        olImportanceNormal = 1,
        olImportanceHigh = 2
    }

    public partial class Application
    {
        // Outlook 2007.
        public string Version { get { return "12.0.0.6423"; } }

        public NameSpace GetNamespace(string Type)
        {
            return NameSpace.Session;
        }

        // A new, unsaved item; Save() puts it in the default folder of its kind.
        public object CreateItem(OlItemType ItemType)
        {
            switch (ItemType)
            {
                case OlItemType.olAppointmentItem: return new AppointmentItem();
                case OlItemType.olContactItem: return new ContactItem();
                default: return new MailItem();
            }
        }

        // The window that Display() last opened.
        public Inspector ActiveInspector()
        {
            return NameSpace.Session.Inspector;
        }

        // The session's folders and items stay in memory, as they stay in the mail store.
        public void Quit()
        {
        }
    }

    public class ApplicationClass : Application
    {
    }

    public class Inspector
    {
        internal Inspector(object item) { CurrentItem = item; }

        public object CurrentItem { get; private set; }
    }

    // Implemented by the item classes: where the item is stored and under which ID.
    internal interface IStoredItem
    {
        string EntryID { get; set; }
        MAPIFolder Parent { get; set; }
    }

    public class NameSpace
    {
        internal static readonly NameSpace Session = new NameSpace();
        internal const string StoreID = "0000000038A1BB1005E5101AA1BB08002B2A56C20000";

        private readonly Dictionary<OlDefaultFolders, MAPIFolder> _defaultFolders = new Dictionary<OlDefaultFolders, MAPIFolder>();
        internal Inspector Inspector;

        private NameSpace()
        {
            _defaultFolders[OlDefaultFolders.olFolderInbox] = new MAPIFolder("Inbox");
            _defaultFolders[OlDefaultFolders.olFolderSentMail] = new MAPIFolder("Sent Mail");
            _defaultFolders[OlDefaultFolders.olFolderContacts] = new MAPIFolder("Contacts");
            _defaultFolders[OlDefaultFolders.olFolderCalendar] = new MAPIFolder("Calendar");
        }

        public MAPIFolder GetDefaultFolder(OlDefaultFolders FolderType)
        {
            return _defaultFolders[FolderType];
        }

        public object GetItemFromID(string EntryIDItem, object EntryIDStore = null)
        {
            foreach (MAPIFolder folder in _defaultFolders.Values)
            {
                object item = folder.FindByEntryID(EntryIDItem);
                if (item != null)
                    return item;
            }
            throw new COMException("The operation failed. An object could not be found.");
        }

        // Stores the item in the folder (or, if it has none yet, in the default folder given), giving it an entry ID.
        internal static void Store(IStoredItem item, MAPIFolder folder)
        {
            if (item.Parent != null)
                item.Parent.List.Remove(item);
            if (item.EntryID == null)
                item.EntryID = "00000000" + Guid.NewGuid().ToString("N").ToUpperInvariant();
            item.Parent = folder;
            folder.List.Add(item);
        }

        internal static void Save(IStoredItem item, OlDefaultFolders defaultFolder)
        {
            Store(item, item.Parent ?? Session.GetDefaultFolder(defaultFolder));
        }
    }

    public class MAPIFolder
    {
        internal readonly List<object> List = new List<object>();
        private readonly Folders _folders = new Folders();

        internal MAPIFolder(string name)
        {
            Name = name;
        }

        public string Name { get; set; }

        public string StoreID { get { return NameSpace.StoreID; } }

        public Items Items { get { return new Items(this); } }

        public Folders Folders { get { return _folders; } }

        internal object FindByEntryID(string entryId)
        {
            foreach (IStoredItem item in List)
                if (item.EntryID == entryId)
                    return item;
            foreach (MAPIFolder sub in _folders)
            {
                object item = sub.FindByEntryID(entryId);
                if (item != null)
                    return item;
            }
            return null;
        }
    }

    public class Folders : IEnumerable
    {
        private readonly List<MAPIFolder> _list = new List<MAPIFolder>();

        public MAPIFolder Add(string Name, object Type = null)
        {
            MAPIFolder folder = new MAPIFolder(Name);
            _list.Add(folder);
            return folder;
        }

        public IEnumerator GetEnumerator()
        {
            return new List<MAPIFolder>(_list).GetEnumerator();
        }
    }

    public class Items : IEnumerable
    {
        private readonly MAPIFolder _folder;

        internal Items(MAPIFolder folder)
        {
            _folder = folder;
        }

        public int Count { get { return _folder.List.Count; } }

        // Filters of the form "[Property]='value'"; returns the first item whose property equals the value, or null.
        public object Find(string Filter)
        {
            Match m = Regex.Match(Filter, @"^\s*\[(\w+)\]\s*=\s*'(.*)'\s*$");
            if (!m.Success)
                throw new COMException("Cannot parse condition. Error at \"" + Filter + "\".");
            foreach (object item in _folder.List)
            {
                var property = item.GetType().GetProperty(m.Groups[1].Value);
                if (property != null && string.Equals(Convert.ToString(property.GetValue(item, null)), m.Groups[2].Value, StringComparison.OrdinalIgnoreCase))
                    return item;
            }
            return null;
        }

        // Enumerates a snapshot, so items can be moved out of the folder while it is walked.
        public IEnumerator GetEnumerator()
        {
            return new List<object>(_folder.List).GetEnumerator();
        }
    }
}
