// Stand-in for Nini.Config.IConfig (Nini library): one named section of key/value settings.
namespace Nini.Config
{
    /// <summary>
    /// Unlike Nini's IConfig, this stub has no GetLong, GetFloat or key events.
    /// </summary>
    public interface IConfig
    {
        string Name { get; set; }
        bool Contains(string key);
        string Get(string key);
        string Get(string key, string defaultValue);
        string GetString(string key);
        string GetString(string key, string defaultValue);
        int GetInt(string key);
        int GetInt(string key, int defaultValue);
        bool GetBoolean(string key);
        bool GetBoolean(string key, bool defaultValue);
        double GetDouble(string key, double defaultValue);
        string[] GetKeys();
        string[] GetValues();
        void Set(string key, object value);
        void Remove(string key);
    }
}
