// Stand-in for Nini.Config.IniConfigSource (Nini library): sections of an INI file
// ([Section] lines followed by key = value lines; ';' and '#' start comments).
using System.IO;
using System.Text;

namespace Nini.Config
{
    public class IniConfigSource : ConfigSourceBase
    {
        public IniConfigSource() { }

        public IniConfigSource(string filePath)
        {
            SavePath = filePath;
            Load(filePath);
        }

        public string SavePath { get; private set; }

        public void Load(string filePath)
        {
            SavePath = filePath;
            ConfigBase current = null;
            foreach (string raw in File.ReadAllLines(filePath))
            {
                string line = raw.Trim();
                if (line.Length == 0 || line[0] == ';' || line[0] == '#') continue;
                if (line[0] == '[' && line.EndsWith("]"))
                {
                    current = (ConfigBase)Configs.Add(line.Substring(1, line.Length - 2).Trim());
                    continue;
                }
                int eq = line.IndexOf('=');
                if (current == null || eq < 0) continue;
                current.SetQuiet(line.Substring(0, eq).Trim(), line.Substring(eq + 1).Trim().Trim('"'));
            }
        }

        /// <summary>
        /// Rewrites the whole file from the stored sections and keys, so comments in the loaded
        /// file are lost, unlike Nini, which keeps them.
        /// </summary>
        public override void Save()
        {
            var sb = new StringBuilder();
            foreach (IConfig config in Configs)
            {
                sb.Append('[').Append(config.Name).Append(']').AppendLine();
                string[] keys = config.GetKeys();
                string[] values = config.GetValues();
                for (int i = 0; i < keys.Length; i++)
                    sb.Append(keys[i]).Append(" = ").Append(values[i]).AppendLine();
                sb.AppendLine();
            }
            File.WriteAllText(SavePath, sb.ToString());
        }
    }
}
