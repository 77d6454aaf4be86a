using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Summary description for AutoSizeLinkLabel.
	/// </summary>
	public class AutoSizeLinkLabel : System.Windows.Forms.Control
	{
		private System.Drawing.SolidBrush textBrush;

		private RectangleF rect;

		private float height;
		private string text;

		private StringFormat sf;

		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public AutoSizeLinkLabel()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			this.SetStyle(ControlStyles.AllPaintingInWmPaint, true);
			this.SetStyle(ControlStyles.DoubleBuffer, true);
			this.SetStyle(ControlStyles.Opaque, true);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
			this.SetStyle(ControlStyles.UserPaint, true);

			sf = new StringFormat();
			height = 16;
			//empty rect, only size is used
			rect = new RectangleF(0,0,0,0);

			textBrush = new SolidBrush(this.ForeColor);

		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
			// The brush is made from ForeColor at construction, so later ForeColor changes are not
			// used.
			this.textBrush.Dispose();
		}
		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			// 
			// AutoSizeLinkLabel
			// 
			this.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Bold);
			this.Name = "AutoSizeLinkLabel";
		}
		#endregion
		public string Text2
		{
			get
			{
				return text;
			}
			set
			{
				text = value;
				this.Invalidate();
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			Graphics g;

			g = e.Graphics;
			g.DrawString(text, this.Font, textBrush, rect, sf);

		}

		protected override void OnResize( EventArgs e )
		{
			// AdjustHeight sets Size, which re-enters OnResize. The heights then match, so the
			// recursion stops after one pass.
			if ( this.Size.Height != height )
			{   

				AdjustHeight();
				this.Invalidate();

			}   
			// Takes effect from the next OnPaint.
			sf.Trimming = StringTrimming.EllipsisWord;
		}

		private void AdjustHeight()
		{
			Bitmap bm = new Bitmap(this.Size.Width, this.Size.Height);
			Graphics g = Graphics.FromImage(bm);
			// Height grows in 16-pixel steps until it reaches the measured width. For example, a
			// measured width of 40 gives 48.
			SizeF textSize = g.MeasureString(text, this.Font, 1);

			height = 16;
			while ( height < textSize.Width )
				height = height + 16;

			this.Size = new Size(this.Size.Width, (int)height);

			this.Invalidate();
			g.Dispose();
			bm.Dispose();
		}

		protected override void OnBackColorChanged(EventArgs e)
		{
			AdjustHeight();
			base.OnBackColorChanged(e);
		}
	}
}
