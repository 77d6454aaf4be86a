using System.Globalization;

namespace SVG
{
	public class CssNumber
	{
		static NumberFormatInfo format;

		/// <summary>
		/// Static, so all CssNumber instances share one format.
		/// </summary>
		public static NumberFormatInfo Format
		{
			get { return format; }
		}
		
		public CssNumber()
		{
		}
	}
}
