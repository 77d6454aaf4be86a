// Stand-in for Nini.Config.XmlConfigSource (Nini library): sections stored as
// <Nini><Section Name="..."><Key Name="..." Value="..." /></Section></Nini>.
using System.IO;
using System.Xml;

namespace Nini.Config
{
    public class XmlConfigSource : ConfigSourceBase
    {
        public XmlConfigSource() { }

        public XmlConfigSource(string path)
        {
            SavePath = path;
            Load(path);
        }

        public string SavePath { get; private set; }

        public void Load(string path)
        {
            SavePath = path;
            var doc = new XmlDocument();
            doc.Load(path);
            foreach (XmlNode section in doc.DocumentElement.SelectNodes("Section"))
            {
                IConfig config = Configs.Add(section.Attributes["Name"].Value);
                foreach (XmlNode key in section.SelectNodes("Key"))
                    ((ConfigBase)config).SetQuiet(key.Attributes["Name"].Value, key.Attributes["Value"] == null ? "" : key.Attributes["Value"].Value);
            }
        }

        public override void Save()
        {
            var doc = new XmlDocument();
            XmlElement root = doc.CreateElement("Nini");
            doc.AppendChild(root);
            foreach (IConfig config in Configs)
            {
                XmlElement section = doc.CreateElement("Section");
                section.SetAttribute("Name", config.Name);
                string[] keys = config.GetKeys();
                string[] values = config.GetValues();
                for (int i = 0; i < keys.Length; i++)
                {
                    XmlElement key = doc.CreateElement("Key");
                    key.SetAttribute("Name", keys[i]);
                    key.SetAttribute("Value", values[i]);
                    section.AppendChild(key);
                }
                root.AppendChild(section);
            }
            doc.Save(SavePath);
        }

        public void Save(string path)
        {
            SavePath = path;
            Save();
        }
    }
}
