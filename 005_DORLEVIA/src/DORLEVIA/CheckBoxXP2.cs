/*
 * A checkbox that, when theming is switched on and the system supports visual styles, turns itself
 * into a system-drawn push button and paints its parent's background on WM_PRINT. UpdateThemeMode
 * is called by the EnableTheme setter, the constructor, and each time the control becomes visible.
 * WndProc handles the print message first and then passes every message, including that one, to
 * the base handler.
 */
using System;
using System.Windows.Forms;
using System.Drawing;

namespace DORLEVIA
{
    public class CheckBoxXP2 : CheckBox
    {
        private bool m_EnableTheme = false;

        public bool EnableTheme
        {
            get { return m_EnableTheme; }
            set
            {
                // The mode is reapplied only on a real change, so assigning the current value
                // costs no repaint.
                if (m_EnableTheme != value)
                {
                    m_EnableTheme = value;
                    UpdateThemeMode();
                }
            }
        }

        public CheckBoxXP2() : base()
        {
            // Update Theme.
            UpdateThemeMode();
        }

        public bool UseTheme
        {
            // Both the opt-in flag and operating-system visual-style support must be true.
            get { return m_EnableTheme && ThemeSupport.Api.WindowsVisualStyleSupported; }
        }

        protected override void WndProc(ref Message message)
        {
            switch (message.Msg)
            {
                case User32.WM_PRINT:
                    if (UseTheme)
                    {
                        // Draw Check box theme-aware.
                        if( (this.FlatStyle == FlatStyle.System) )
                        using(IGraphicsContext gc=this.CreateGraphicsContext(message.WParam))
                        {
                            using (PaintCheckBoxEventArgs a = new PaintCheckBoxEventArgs(this.CreateGraphics(), this.ClientRectangle, gc.Context, this.ClientRectangle))
                            {
                                ThemeSupport.Api.DrawParentBackground(this, a.Graphics, this.ClientRectangle);
                                ButtonXPRenderer.DrawButtonBackground(a);
                                // The result is set to one, but the message still falls through to
                                // base.WndProc below.
                                message.Result = User32.ONE;
                            }
                        }
                    }
                    break;
            }
            base.WndProc(ref message);
        }

        private void UpdateThemeMode()
        {
            if (UseTheme)
            {
                // Turning the theme off does not undo these four settings; the control is only
                // invalidated.
                Appearance = Appearance.Button;
                FlatStyle = FlatStyle.System;
                TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
                TextImageRelation = TextImageRelation.ImageAboveText;
            }
            Invalidate();
        }

        protected override void OnVisibleChanged(EventArgs e)
        {
            // The mode is reapplied each time the control is shown, and not when it is hidden.
            if (Visible)
                UpdateThemeMode();
            base.OnVisibleChanged(e);
        }

    }
}
