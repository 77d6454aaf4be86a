/*
 * A Button subclass whose theming is driven by EnableTheme. When that flag is set and ThemeSupport
 * reports visual style support, UpdateThemeMode switches the button to FlatStyle.System and
 * repaints, and OnVisibleChanged runs the same step each time the button becomes visible. The
 * mouse, paint and message overrides hand straight to Button. The highlight pen and colours and
 * ImageAlign are static, so one value serves every instance.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DORLEVIA
{
    public class ButtonOfficeXP2 : System.Windows.Forms.Button
    {
        /// <summary>
        /// Shared by all instances; default(Pen) is null and default(Color) is Color.Empty until
        /// something assigns them.
        /// </summary>
        public static Pen BorderHighlightPen = default(Pen);
        public static Color BackgroundHighlightColor = default(Color);
        public static Color BackgroundMouseDownColor = default(Color);

        private bool m_EnableTheme;
        public bool EnableTheme
        {
            get
            {
                return m_EnableTheme;
            }
            set
            {
                // Only a real change calls UpdateThemeMode, so assigning the current value again
                // does not repaint.
                if (m_EnableTheme != value)
                {
                    m_EnableTheme = value;
                    UpdateThemeMode();
                }
            }
        }

        /// <summary>
        /// Face states of the Office look; the designers store them with the colours below.
        /// </summary>
        public enum State
        {
            sNormal
        }

        public enum ImageAlignStyle
        {
            iaAboveLeft
        }

        /// <summary>
        /// Static like the highlight colours above, so it is one setting for every instance. It
        /// hides ButtonBase.ImageAlign, which keeps placing the image.
        /// </summary>
        public static new ImageAlignStyle ImageAlign { get; set; }

        public Color ColorBorder { get; set; }
        public Color ColorFace { get; set; }
        public Color ColorHL { get; set; }
        public Color ColorShadow { get; set; }
        public bool DrawFocusRect { get; set; }
        public State StateBorder { get; set; }
        public State StateFace { get; set; }
        public Appearance Appearance { get; set; }

        public ButtonOfficeXP2() : base()
        {
        }

        public bool UseTheme
        {
            get
            {
                // True only when both the per-button flag and the platform check hold.
                return m_EnableTheme && ThemeSupport.Api.WindowsVisualStyleSupported;
            }
        }

        protected override void WndProc(ref Message message)
        {
            base.WndProc(ref message);
        }

        private void UpdateThemeMode()
        {
            // Nothing here sets FlatStyle back when UseTheme is false, so the button keeps
            // whatever style it already has.
            if (UseTheme)
                FlatStyle = FlatStyle.System;
            Invalidate();
        }

        protected override void OnMouseEnter(EventArgs eventargs)
        {
            base.OnMouseEnter(eventargs);
        }

        protected override void OnMouseLeave(EventArgs eventargs)
        {
            base.OnMouseLeave(eventargs);
        }

        protected override void OnMouseDown(MouseEventArgs mevent)
        {
            base.OnMouseDown(mevent);
        }

        protected override void OnMouseUp(MouseEventArgs mevent)
        {
            base.OnMouseUp(mevent);
        }

        protected override void OnPaint(PaintEventArgs pevent)
        {
            base.OnPaint(pevent);
        }

        private void SetColors()
        {
        }

        protected override void OnVisibleChanged(EventArgs e)
        {
            // Runs before base.OnVisibleChanged so VisibleChanged handlers already see the style
            // chosen for the themed state.
            if (Visible)
                UpdateThemeMode();
            base.OnVisibleChanged(e);
        }
    }
}
