#region Using directives

using System;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.InteropServices;
using Diagnostics = System.Diagnostics;
using DrawingMode = System.Drawing.Drawing2D.CompositingMode;
using BELMEVEL.PersonalKnowledge;

#endregion

namespace Landevel.UI
{
	/// <summary>
	/// CheckedListBox that draws a light grey frame when IsNewInterface is set. Releasing Space
	/// clears the selection.
	/// </summary>
	public class XpCheckedListBox : CheckedListBox 
	{
		#region Variables y otros
		#region Win32 imports
		[DllImport("user32.dll")]
		private extern static IntPtr GetWindowDC(IntPtr hWnd);
		#endregion
		#endregion Variables y otros
		#region Constructor

		public XpCheckedListBox() 
			: base()
		{
			// The native control paints its client area, so UserPaint is turned off below. The
			// buffering flags remove flicker, and ResizeRedraw repaints on every size change.
			this.SetStyle(
				ControlStyles.AllPaintingInWmPaint 
				| ControlStyles.OptimizedDoubleBuffer 
				| ControlStyles.ResizeRedraw 
				| ControlStyles.UserPaint 
				| ControlStyles.DoubleBuffer, true);
			this.SetStyle(ControlStyles.UserPaint, false);
		}

		#endregion Constructor

		#region WndProc

		protected override void WndProc(ref Message m)
		{
            // The base handles the message first, so the frame is drawn over the default
            // non-client paint.
            base.WndProc(ref m);

			// Checks if we should enable the theme or not
			if (PersonalKnowledgeManager.IsNewInterface)
			{
				const int WM_NCPAINT = 0x0085;
         
				switch (m.Msg)
				{
					case WM_NCPAINT:        // handle the non-client repaint message
						{
							IntPtr hDC = GetWindowDC(m.HWnd);
							// A zero handle means no window DC was obtained, and drawing is
							// skipped.
							if ((int)hDC != 0)
							{
								Graphics g=Graphics.FromHdcInternal(hDC);
								// Draw TextBox Inner and Outer Borders
								DrawInnerBorder(g);
								g.Dispose();
							}
							Win32.XpApi.ReleaseDC(m.HWnd,hDC);
						}break;
				}
			}
		}
        #endregion WndProc 

		#region Interns

		#region Draw Inner Border
		private void DrawInnerBorder(Graphics g)
		{
			// Width-1 and Height-1 because DrawRectangle covers one pixel more than its size. At
			// width 100, columns 0 to 99 are drawn.
			g.DrawRectangle(
				new Pen(Color.LightGray, 1), 
				new Rectangle(0,0,Width-1,Height-1));
		}
		#endregion Draw Inner Border
		#endregion Interns

        #region Handle up keys

        protected override void OnKeyUp(KeyEventArgs e)
        {
            // Space key-up clears SelectedItem and returns before the base, so KeyUp handlers
            // never see Space.
            switch (e.KeyCode)
            {
                case Keys.Space:
                    SelectedItem = null;
                    return;
            }

            base.OnKeyUp(e);
        }


        #endregion Handle key down events - capture alt keys

        /// <summary>The member items are compared by (stored).</summary>
        public string CompareMember { get; set; }

    }
}
