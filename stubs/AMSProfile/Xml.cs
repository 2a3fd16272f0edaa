// Stand-in for AMS.Profile.Xml (AMS.Profile library): a profile of sections and entries kept in a real
// XML file, laid out as <RootName><section name="..."><entry name="...">value</entry></section></RootName>.
// Only the members 009 SettingsManager calls.
using System;
using System.IO;
using System.Xml;

namespace AMS.Profile
{
    public class Xml
    {
        private string m_name;
        private string m_rootName = "profile";

        public Xml(string fileName)
        {
            m_name = fileName;
        }

        // The file the profile is read from and written to.
        public string Name
        {
            get { return m_name; }
            set { m_name = value; }
        }

        // The name of the XML root element.
        public string RootName
        {
            get { return m_rootName; }
            set { m_rootName = value; }
        }

        public string GetValue(string section, string entry, string defaultValue)
        {
            string value = GetValue(section, entry);
            return value == null ? defaultValue : value;
        }

        public int GetValue(string section, string entry, int defaultValue)
        {
            int value;
            return int.TryParse(GetValue(section, entry), out value) ? value : defaultValue;
        }

        public bool GetValue(string section, string entry, bool defaultValue)
        {
            string text = GetValue(section, entry);
            bool value;
            if (bool.TryParse(text, out value))
                return value;
            int number;
            return int.TryParse(text, out number) ? number != 0 : defaultValue;
        }

        // Writes the value (as text) and saves the file, creating the file, section and entry as needed.
        public void SetValue(string section, string entry, object value)
        {
            XmlDocument doc = GetXmlDocument();
            if (doc == null)
            {
                doc = new XmlDocument();
                doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", null));
                doc.AppendChild(doc.CreateElement(m_rootName));
            }
            XmlElement root = doc.DocumentElement;
            XmlElement sectionNode = (XmlElement)root.SelectSingleNode(SectionPath(section));
            if (sectionNode == null)
            {
                sectionNode = doc.CreateElement("section");
                sectionNode.SetAttribute("name", section);
                root.AppendChild(sectionNode);
            }
            XmlElement entryNode = (XmlElement)sectionNode.SelectSingleNode(EntryPath(entry));
            if (entryNode == null)
            {
                entryNode = doc.CreateElement("entry");
                entryNode.SetAttribute("name", entry);
                sectionNode.AppendChild(entryNode);
            }
            // A null value is written as empty text, whereas AMS.Profile removes the entry when
            // given null, and no Changing or Changed events are raised here.
            entryNode.InnerText = value == null ? "" : value.ToString();
            doc.Save(m_name);
        }

        private string GetValue(string section, string entry)
        {
            XmlDocument doc = GetXmlDocument();
            if (doc == null)
                return null;
            XmlNode entryNode = doc.DocumentElement.SelectSingleNode(SectionPath(section) + "/" + EntryPath(entry));
            return entryNode == null ? null : entryNode.InnerText;
        }

        private XmlDocument GetXmlDocument()
        {
            XmlDocument doc = new XmlDocument();
            try
            {
                using (FileStream stream = File.OpenRead(m_name))
                    doc.Load(stream);
            }
            catch (FileNotFoundException)
            {
                return null;
            }
            return doc;
        }

        private static string SectionPath(string section)
        {
            return "section[@name=\"" + section + "\"]";
        }

        private static string EntryPath(string entry)
        {
            return "entry[@name=\"" + entry + "\"]";
        }
    }
}
