// Stand-in for UtilityLibForms.UtilityLib (in-house utility library): the program's settings, read
// from the appSettings of its config file.
using System.Configuration;

namespace UtilityLibForms
{
    public static class UtilityLib
    {
        /// <summary>The appSetting of that key, or "" when it is not set.</summary>
        public static string GetAppSettings(string key)
        {
            return ConfigurationManager.AppSettings[key] ?? "";
        }
    }
}
