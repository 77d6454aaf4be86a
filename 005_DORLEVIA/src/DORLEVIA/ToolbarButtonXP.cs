using System.Drawing;
using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// Flat toolbar-style button (the screens' close buttons). Its tool tip shows TipText while
	/// ShowToolTips is on, else ToolTipText; the drawing offsets and order are only stored.
	/// </summary>
	public class ToolbarButtonXP : Button
	{
		private eImageAlign mImageAlign;
		private string mTipText;
		private string mToolTipText;
		private bool mShowToolTips;
		private readonly ToolTip mToolTip = new ToolTip();

		public new eImageAlign ImageAlign
		{
			get { return mImageAlign; }
			set
			{
				mImageAlign = value;
				base.ImageAlign = ContentAlignment.MiddleLeft;
			}
		}

		public string TipText
		{
			get { return mTipText; }
			set { mTipText = value; UpdateToolTip(); }
		}

		public string ToolTipText
		{
			get { return mToolTipText; }
			set { mToolTipText = value; UpdateToolTip(); }
		}

		public bool ShowToolTips
		{
			get { return mShowToolTips; }
			set { mShowToolTips = value; UpdateToolTip(); }
		}

		public Size ImageSize { get; set; }
		public int DrawOrder { get; set; }
		public int OffsetX { get; set; }
		public int OffsetY { get; set; }
		public Color TransparentColor { get; set; }

		private void UpdateToolTip()
		{
			mToolTip.SetToolTip(this, mShowToolTips ? mTipText : mToolTipText);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				mToolTip.Dispose();
			base.Dispose(disposing);
		}
	}
}
