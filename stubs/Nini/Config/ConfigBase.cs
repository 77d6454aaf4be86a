// Stand-in for Nini.Config.ConfigBase (Nini library): an ordered section of key/value settings.
using System;
using System.Collections.Specialized;
using System.Globalization;

namespace Nini.Config
{
    public class ConfigBase : IConfig
    {
        private readonly OrderedDictionary keys = new OrderedDictionary(StringComparer.OrdinalIgnoreCase);
        private readonly ConfigSourceBase source;

        public ConfigBase(string name, ConfigSourceBase source)
        {
            Name = name;
            this.source = source;
        }

        public string Name { get; set; }

        public bool Contains(string key) { return keys.Contains(key); }

        public string Get(string key) { return keys.Contains(key) ? (string)keys[key] : null; }

        public string Get(string key, string defaultValue) { return Get(key) ?? defaultValue; }

        public string GetString(string key) { return Get(key); }

        public string GetString(string key, string defaultValue) { return Get(key, defaultValue); }

        public int GetInt(string key)
        {
            string v = Get(key);
            if (v == null) throw new ArgumentException("Value not found: " + key);
            return int.Parse(v, CultureInfo.InvariantCulture);
        }

        public int GetInt(string key, int defaultValue)
        {
            string v = Get(key);
            return v == null ? defaultValue : int.Parse(v, CultureInfo.InvariantCulture);
        }

        public bool GetBoolean(string key)
        {
            string v = Get(key);
            if (v == null) throw new ArgumentException("Value not found: " + key);
            return ParseBoolean(v);
        }

        public bool GetBoolean(string key, bool defaultValue)
        {
            string v = Get(key);
            return v == null ? defaultValue : ParseBoolean(v);
        }

        public double GetDouble(string key, double defaultValue)
        {
            string v = Get(key);
            return v == null ? defaultValue : double.Parse(v, CultureInfo.InvariantCulture);
        }

        private static bool ParseBoolean(string v)
        {
            switch (v.Trim().ToLowerInvariant())
            {
                case "true": case "1": case "yes": case "on": return true;
                case "false": case "0": case "no": case "off": case "": return false;
                default: throw new ArgumentException("Value cannot be converted to boolean: " + v);
            }
        }

        public string[] GetKeys()
        {
            var result = new string[keys.Count];
            keys.Keys.CopyTo(result, 0);
            return result;
        }

        public string[] GetValues()
        {
            var result = new string[keys.Count];
            keys.Values.CopyTo(result, 0);
            return result;
        }

        /// <summary>
        /// In this stub, Set raises no KeySet event and Remove raises no KeyRemoved event, unlike
        /// Nini's ConfigBase, which fires both.
        /// </summary>
        public void Set(string key, object value)
        {
            keys[key] = value == null ? "" : Convert.ToString(value, CultureInfo.InvariantCulture);
            if (source != null && source.AutoSave) source.Save();
        }

        internal void SetQuiet(string key, string value) { keys[key] = value; }

        public void Remove(string key)
        {
            keys.Remove(key);
            if (source != null && source.AutoSave) source.Save();
        }
    }
}
