using System.Drawing;
using System.Windows.Forms;

namespace DORLEVIA.ThemeSupport
{
	/// <summary>
	/// Visual-style helpers of the themed buttons and check boxes.
	/// </summary>
	internal static class Api
	{
		public static bool WindowsVisualStyleSupported
		{
			get { return Application.RenderWithVisualStyles; }
		}

		public static void DrawParentBackground(Control control, Graphics g, Rectangle bounds)
		{
			ButtonRenderer.DrawParentBackground(g, bounds, control);
		}
	}
}
