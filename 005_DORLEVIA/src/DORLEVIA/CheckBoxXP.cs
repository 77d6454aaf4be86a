/*
 * Draws a checkbox with its own look: a 2-pixel border in the system highlight color, an inner
 * fill, then the standard checkbox glyph and the text at fixed offsets. Mouse enter and leave only
 * switch the fill between a light blue and transparent. OnPaint reads that fill each time it
 * draws, so the hover look depends on the control being repainted.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace DORLEVIA
{
	public class CheckBoxXP : CheckBox
	{
		public static Pen BorderHighlightPen = new Pen(SystemColors.Highlight);
		public static Color BackgroundHighlightColor = Color.FromArgb(230, 239, 252);
		public static Color BackgroundMouseDownColor = Color.FromArgb(193, 210, 238);
		Color FillColor = Color.Transparent;
		
		/// <summary>
		/// Constructor
		/// </summary>
		public CheckBoxXP()
		{
			
		}

		/// <summary>
		/// Event override
		/// </summary>
		/// <param name="eventargs"></param>
		protected override void OnMouseEnter(System.EventArgs eventargs) {			
            // The new fill shows only when OnPaint next runs, because it reads this field for the
            // inner rectangle.
            FillColor = BackgroundHighlightColor;
		}

		/// <summary>
		/// Event override
		/// </summary>
		/// <param name="eventargs"></param>
		protected override void OnMouseLeave(System.EventArgs eventargs) {
			FillColor = Color.Transparent;
		}

		private void InitializeComponent()
		{
		}

        /// <summary>
        /// Event override
        /// </summary>
        /// <param name="pevent"></param>
        protected override void OnPaint(PaintEventArgs pevent)
        {
            using (SolidBrush brush = new SolidBrush(FillColor))
            {
                using (Pen borderPen = new Pen(BorderHighlightPen.Color, 2))
                {
                    // The border is drawn first with a 2-pixel pen. The fill rectangle, inset by
                    // one pixel, is then painted over the inner half of that border.
                    pevent.Graphics.DrawRectangle(borderPen, 0, 0, this.Width-1, this.Height-1);
                    pevent.Graphics.FillRectangle(brush, new Rectangle(1, 1, this.Width - 2, this.Height - 2));
                }
            }
            // The glyph always sits at (12,5). Checked maps to CheckedNormal, Indeterminate to
            // MixedNormal, and anything else to UncheckedNormal, so no hot or pressed glyph is
            // drawn.
            CheckBoxRenderer.DrawCheckBox(pevent.Graphics, new Point(12, 5), this.CheckState == CheckState.Checked ? System.Windows.Forms.VisualStyles.CheckBoxState.CheckedNormal : (this.CheckState == CheckState.Indeterminate ? System.Windows.Forms.VisualStyles.CheckBoxState.MixedNormal : System.Windows.Forms.VisualStyles.CheckBoxState.UncheckedNormal));
            // The text starts at x=32 and is centred on y=10. For example, a font height of 14
            // gives a top of 10-7=3.
            pevent.Graphics.DrawString(this.Text, this.Font, new SolidBrush(this.ForeColor), 32, 10-this.Font.Height/2);
		}
	}
}
