using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// Web browser control of the home page. Stand-in: the browser engine is not available under
	/// Mono, so the page's HTML is shown as text in a read-only box (a table row per line, its
	/// cells separated by tabs, a heading or paragraph per line).
	/// </summary>
	public class WebBrowserWrapper : TextBox
	{
		private string documentText = "";

		public WebBrowserWrapper()
		{
			Multiline = true;
			ReadOnly = true;
			ScrollBars = ScrollBars.Vertical;
		}

		public string DocumentText
		{
			get { return documentText; }
			set
			{
				documentText = value ?? "";
				string text = Regex.Replace(documentText, @"</(tr|h\d|p|div)>|<br\s*/?>", "\r\n", RegexOptions.IgnoreCase);
				text = Regex.Replace(text, @"</t[dh]>", "\t", RegexOptions.IgnoreCase);
				Text = System.Net.WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", ""));
			}
		}
	}
}
