using Microsoft.Win32;

namespace DORLEVIA
{
	/// <summary>
	/// Registry helper of MenuColors.
	/// </summary>
	internal static class Util
	{
		/// <summary>
		/// Reads the current user's value named by the last part of path (the rest is the key),
		/// or returns defaultValue when the key or value is missing.
		/// </summary>
		public static object GetRegValue(string path, string defaultValue)
		{
			int split = path.LastIndexOf('\\');
			using (RegistryKey key = Registry.CurrentUser.OpenSubKey(path.Substring(0, split)))
				return key == null ? defaultValue : key.GetValue(path.Substring(split + 1), defaultValue);
		}
	}
}
