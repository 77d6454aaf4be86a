/*
 * Fills the panel with a Syncfusion BrushInfo gradient and then draws an optional outline. A Tag
 * of exactly "highlight" turns that outline into a 3-pixel red border. Both properties repaint the
 * panel when set.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Syncfusion.Drawing;
using System.Drawing.Design;

namespace BELMEVEL.CustomControls
{
	public class GradientPanel : System.Windows.Forms.Panel 
	{
		private Syncfusion.Drawing.BrushInfo backgroundColorValue;
		private bool drawBorder ;

		public GradientPanel ()
		{
			backgroundColorValue = new BrushInfo(GradientStyle.Horizontal, Color.FromArgb(51, 153, 255), Color.FromArgb(255, 255, 224)); 

			drawBorder = true;
		}

		[Category("Display"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		DefaultValue(true)
		]
		public bool DrawBorder 
		{
			get 
			{
				return this.drawBorder;
			}

			set 
			{
				this.drawBorder = value;
				this.Invalidate();
			}
		}

		[ Category("Display"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Description("The background color and other styles can be set through this property.") ]
		public BrushInfo BackgroundColor 
		{
			get 
			{
				return backgroundColorValue ;
			}

			set 
			{
				// Assign updates the held BrushInfo instead of replacing the reference, so the
				// field keeps the same object for its lifetime.
				backgroundColorValue.Assign(value);
				this.Invalidate();
			}
		}

		protected override void OnPaintBackground(PaintEventArgs pevent)
		{
			// The gradient is drawn before the base call runs.
			DrawBackground(pevent.Graphics);

			base.OnPaintBackground (pevent);
		}

		protected virtual void DrawBackground(Graphics g)
		{
			BrushPaint.FillRectangle(g, new Rectangle(0,0,Width,Height), backgroundColorValue);

			int borderWidth = 0;
			Color borderColor = Color.DimGray;
			// Case-sensitive match: a Tag of "Highlight" or any non-string keeps the default width
			// 0, which GDI+ draws as a one-pixel dim gray line.
			if (String.Compare(Tag as String, "highlight", false) == 0)
			{
				borderWidth = 3;
				borderColor = Color.Red;
			}
			if (this.drawBorder)
			using(Pen pen = new Pen(borderColor,borderWidth))
				g.DrawRectangle(pen,0,0,ClientRectangle.Right,ClientRectangle.Bottom);
		}
	}
}
