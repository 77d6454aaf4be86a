using System.Drawing;
using System.Windows.Forms;

namespace BalloonCS
{
	/// <summary>
	/// Help tip shown next to a control, with a title, as a balloon when UseBalloon is set.
	/// </summary>
	public class BalloonHelp : ToolTip
	{
		public BalloonHelp(string title)
		{
			this.ToolTipTitle = title;
		}

		public bool UseBalloon
		{
			get { return this.IsBalloon; }
			set { this.IsBalloon = value; }
		}

		/// <summary>
		/// Shows text under the control with caption as the title.
		/// </summary>
		public void ShowHelp(string text, Control control, string caption)
		{
			ShowBalloon(caption, text, control, new Point(0, control.Height));
		}

		/// <summary>
		/// Shows text at location, relative to the control, with the given title.
		/// </summary>
		public void ShowBalloon(string title, string text, Control control, Point location)
		{
			this.ToolTipTitle = title;
			this.Show(text, control, location);
		}
	}
}
