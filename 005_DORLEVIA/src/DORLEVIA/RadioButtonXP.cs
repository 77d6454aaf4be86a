/*
 * A radio button that, when theming is switched on and the system supports visual styles, becomes
 * a system-drawn push button and paints its parent's background when it receives WM_PRINT.
 * UpdateThemeMode runs from the EnableTheme setter, the constructor, and each time the control
 * becomes visible. WndProc always passes the message on to the base handler afterwards, so normal
 * rendering follows on top of the background.
 */
using System;
using System.Windows.Forms;
using System.Drawing;

namespace DORLEVIA
{
    public class RadioButtonXP : RadioButton
    {
        private bool m_EnableTheme = false;

        public bool EnableTheme
        {
            get { return m_EnableTheme; }
            set
            {
                if (m_EnableTheme != value)
                {
                    m_EnableTheme = value;
                    UpdateThemeMode();
                }
            }
        }

        public RadioButtonXP() : base()
        {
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
                    // The Graphics wraps the device context carried in WParam and is disposed as
                    // soon as the background is drawn.
                    if (UseTheme && this.FlatStyle == FlatStyle.System)
                    {
                        // Paint the parent's background behind the themed button.
                        using (Graphics g = Graphics.FromHdc(message.WParam))
                        {
                            ThemeSupport.Api.DrawParentBackground(this, g, this.ClientRectangle);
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
                // Turning the theme off does not undo these settings; the control is only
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
