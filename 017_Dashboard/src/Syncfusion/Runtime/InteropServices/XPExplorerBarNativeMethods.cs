/*
 * Declares a bool-returning callback that takes an integer window handle and a rectangle by
 * reference.
 */
using System.Security;
using System.Windows.Forms;
using Dashboard.Windows.Forms;

namespace Syncfusion.Runtime.InteropServices
{
	#region Public delegates

	public delegate bool CallBack(int hwnd, ref XPExplorerBar.RECT lParam);

	#endregion
}
