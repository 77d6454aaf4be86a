/*
 * Shares report heading texts through static fields, so every TextExport in the process prints the
 * same heading.
 */
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
	public class ReportHeader
	{
		public static string CompanyName = "";
		public static string MailingAddress = "";
		public static string ReportTitle = "";
		public static string DateRange = "";
		public static string SubTitle = "";

		/// <summary>
		/// CreateHeader does not read these flags; an empty text, not a false flag, is what leaves
		/// a heading line out.
		/// </summary>
		public static bool cn = false;
		public static bool ma = false;
		public static bool dr = false;
		public static bool rt = false;
		public static bool st = false;
	}	
}
