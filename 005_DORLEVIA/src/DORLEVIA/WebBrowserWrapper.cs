using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// Web browser control of the home page.
	/// </summary>
	public class WebBrowserWrapper : WebBrowser
	{
	}
}
