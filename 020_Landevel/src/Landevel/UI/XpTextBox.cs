#region Using directives

using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Diagnostics;
using System.Drawing.Drawing2D;

#endregion

namespace Landevel.UI
{
	/// <summary>
	/// TextBox without its own border that raises ProcessTabKey for Tab and Shift+Tab and paints
	/// its non-client area itself when theming applies.
	/// </summary>
	public class XpTextBox : TextBox
	{
		#region Variables y otros

		#region Properties, events & methods

		#region ProcessTabKey event handler

		public delegate void ProcessTabKeyEventHandler(bool forward);

		public event ProcessTabKeyEventHandler ProcessTabKey;

		#endregion ProcessTabKey event handler

		#region EnableTheme Property

		private bool m_EnableTheme;

		[Category("Appearance")]
		public bool EnableTheme
		{
			get
			{
				return m_EnableTheme;
			}
			set
			{
				m_EnableTheme = value;
			}
		}
		#endregion EnableTheme Property

		#region UseTheme Property

		public bool UseTheme
		{
			get
			{
				// True only when EnableTheme is set and visual styles are also active on the
				// system.
				return (EnableTheme && VisualStyles.XpThemeFramework.VisualStylesEnabled);
			}
		}
		#endregion UseTheme Property
		#endregion Properties, events & methods
		#endregion Variables y otros

		#region Constructor

		public XpTextBox()
		{
			// Sets the default value.
			m_EnableTheme = true;
			// The native border is removed, so only the painting done in WndProc frames the box.
			base.BorderStyle = BorderStyle.None;
		}

        #endregion Constructor

		#region Resizes

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
		}
		#endregion Resizes

		#region WndProc

		protected override void WndProc(ref Message m)
		{
			// The base handles the message first, so the drawing below lands on top of the default
			// non-client paint.
			base.WndProc(ref m);

			// Checks if we should enable the theme or not
			if (EnableTheme && VisualStyles.XpThemeFramework.VisualStylesEnabled)
			{
				const int WM_NCPAINT = 0x0085;

				switch (m.Msg)
				{
					case WM_NCPAINT:        // handle the non-client repaint message 
						{
							IntPtr hDC = Win32.XpApi.GetWindowDC(m.HWnd);
							
							// A zero handle means no window DC was obtained, and drawing is
							// skipped.
							if ((int)hDC != 0)
							{
								Graphics g = Graphics.FromHdcInternal(hDC);

								// Draw TextBox Inner and Outer Borders
								DrawInnerBorder(g);

								g.Dispose();
								
							}
							Win32.XpApi.ReleaseDC(m.HWnd, hDC);
						}
						break;
				}
			}
		}
		
		#endregion WndProc


		#region Interns

		#region Draw Inner Border

		private void DrawInnerBorder(Graphics g)
		{
			//Draw background to erase defualt border.
			Brush b = new SolidBrush(base.BackColor);

			// Both fills use the current back colour, so the box takes its colour from BackColor.
			g.FillRectangle(b, new Rectangle(1, this.Padding.Top, this.Width - 2*1, this.Height - 2*this.Padding.Top));
			b.Dispose();
			
			if (this.Multiline)
			{
				g.DrawRectangle(new Pen(SystemBrushes.Control, 1), new Rectangle(1, 1, Width - 2, Height - 2));
			}

			b = new SolidBrush(BackColor);
			g.FillRectangle(b, new Rectangle(0, 0, Width, Height));
			
			b.Dispose();

		}
		#endregion Draw Inner Border

		#endregion Interns

		#region Handle key down events - capture alt keys

		/// <summary>
		/// Tab and Shift+Tab are reported as handled while a ProcessTabKey handler is attached;
		/// otherwise the form moves the focus. The event fires only on WM_KEYDOWN, so one press
		/// gives one call.
		/// </summary>
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			const int WM_KEYDOWN = 0x100;

			switch (keyData)
			{
				case Keys.Tab:
				case Keys.Tab | Keys.Shift:
					if (ProcessTabKey == null)
						break;
					if (msg.Msg == WM_KEYDOWN)
					{
						// forward is true for Tab and false for Shift+Tab.
						OnProcessTabKey(keyData == Keys.Tab);
					}
					return true;
			}

			return base.ProcessCmdKey(ref msg, keyData);
		}


		#endregion Handle key down events - capture alt keys

		#region Handle tab keys
		protected virtual void OnProcessTabKey(bool forward)
		{
			if (ProcessTabKey != null)
			{
				ProcessTabKey(forward);
			}
		}

		#endregion Handle tab keys

		#region Process dialog keys

		/// <summary>
		/// Tab is taken only while a handler is attached. Otherwise the base does its normal focus
		/// navigation.
		/// </summary>
		protected override bool ProcessDialogKey(Keys keyData)
		{
			switch (keyData)
			{
				case Keys.Tab:
					if (ProcessTabKey != null)
					{
						OnProcessTabKey(keyData == Keys.Tab);
						return true;
					}
					break;
				case Keys.Tab | Keys.Shift:
					if (ProcessTabKey != null)
					{
						OnProcessTabKey(keyData == Keys.Tab);
						return true;
					}
					break;
			}
			
			return base.ProcessDialogKey(keyData);
		}

		#endregion Process dialog keys

		#region Settings the screens use

		/// <summary>What the box holds; Numeric lets only digits, the point and minus be typed.</summary>
		public enum TextBoxDataType { Text, Numeric }

		public TextBoxDataType DataType { get; set; }

		/// <summary>Whether entering the box selects its whole text.</summary>
		public bool OnFocusSelectAll { get; set; }

		public bool AdjustSelectionWhenLostFocus { get; set; }

		public int MaximumLength { get; set; }

		private XpUpDown prefixUpDown;

		/// <summary>The navigator beside the field; it moves the focus from this field.</summary>
		public XpUpDown PrefixUpDown
		{
			get { return prefixUpDown; }
			set { prefixUpDown = value; if (value != null) value.Owner = this; }
		}

		protected override void OnEnter(EventArgs e)
		{
			base.OnEnter(e);
			if (OnFocusSelectAll)
				SelectAll();
		}

		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			if (DataType == TextBoxDataType.Numeric && !char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '.' && e.KeyChar != '-')
				e.Handled = true;
			base.OnKeyPress(e);
		}

		#endregion


	}
}
