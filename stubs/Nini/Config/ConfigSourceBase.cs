// Stand-in for Nini.Config.ConfigSourceBase (Nini library): a set of named sections that can be saved.
namespace Nini.Config
{
    public abstract class ConfigSourceBase
    {
        protected ConfigSourceBase() { Configs = new ConfigCollection(this); }

        public ConfigCollection Configs { get; private set; }

        public bool AutoSave { get; set; }

        public IConfig AddConfig(string name) { return Configs.Add(name); }

        public abstract void Save();
    }
}
