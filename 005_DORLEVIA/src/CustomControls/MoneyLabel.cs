using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace BELMEVEL.CustomControls
{
	public class MoneyLabel : System.Windows.Forms.Label 
	{

		public MoneyLabel ()
		{
		
		}

		/// <summary>
		/// Override OnPaint method to paint the control.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e) 
		{
			// A zero-sized label has nothing to paint.
			if ( this.Width == 0 || this.Height == 0 )
			{
				return;
			}

			//apply smoothing effects
			e.Graphics.SmoothingMode = SmoothingMode.AntiAlias;
			e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality;

			using(StringFormat drawFormat = new StringFormat())
			{
				// Render label text using ClearType
				e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit;   
	    
				// A disabled label uses the system GrayText colour instead of ForeColor.
				using(Brush textBrush = new SolidBrush(this.Enabled ? this.ForeColor : Color.FromKnownColor(KnownColor.GrayText)))
				{
					// this control always works with money based text, so lets enable it
					drawFormat.FormatFlags =  StringFormatFlags.NoWrap | StringFormatFlags.NoClip;
					// Without mnemonics an ampersand prints literally. With them, the underline is
					// shown or hidden according to ShowKeyboardCues.
					if (!this.UseMnemonic)
						drawFormat.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
					else
					{
						if ((this.ShowKeyboardCues == true))
							drawFormat.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show;
						else
							drawFormat.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
					}

					drawFormat.LineAlignment = StringAlignment.Center;
					drawFormat.Trimming = StringTrimming.EllipsisCharacter;  
					drawFormat.Alignment = StringAlignment.Near;

					e.Graphics.DrawString(this.Text, this.Font, textBrush,this.ClientRectangle,drawFormat);
				}
		
				// restore the default text rendering hint
				e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault;    
			}   
		}
	}
}
