// Stand-in for Nini.Config.ConfigCollection (Nini library): the sections of a config source.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Nini.Config
{
    public class ConfigCollection : IEnumerable
    {
        private readonly List<IConfig> configs = new List<IConfig>();
        private readonly ConfigSourceBase owner;

        public ConfigCollection(ConfigSourceBase owner) { this.owner = owner; }

        public int Count { get { return configs.Count; } }

        public IConfig this[int index] { get { return configs[index]; } }

        /// <summary>The section of that name, or null when there is none.</summary>
        public IConfig this[string configName]
        {
            get { return configs.Find(c => string.Equals(c.Name, configName, StringComparison.OrdinalIgnoreCase)); }
        }

        public void Add(IConfig config) { configs.Add(config); }

        public IConfig Add(string name)
        {
            IConfig existing = this[name];
            if (existing != null) return existing;
            var config = new ConfigBase(name, owner);
            configs.Add(config);
            return config;
        }

        /// <summary>Removes a section, given as an IConfig or by its name.</summary>
        public void Remove(object config)
        {
            IConfig c = config as IConfig ?? this[Convert.ToString(config)];
            if (c != null) configs.Remove(c);
        }

        public IEnumerator GetEnumerator() { return configs.GetEnumerator(); }
    }
}
