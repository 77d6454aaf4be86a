using System.Drawing;
using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// Base of the POS buttons: a standard button that also carries the colour of its border
	/// and divider lines.
	/// </summary>
	public class VistaButtonBase : Button
	{
		private Color mBorderColor = SystemColors.ControlDark;

		public Color BorderColor
		{
			get { return mBorderColor; }
			set
			{
				if (mBorderColor != value)
				{
					mBorderColor = value;
					this.Invalidate();
				}
			}
		}
	}
}
