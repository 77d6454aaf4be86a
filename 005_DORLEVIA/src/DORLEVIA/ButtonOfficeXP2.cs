using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DORLEVIA
{
    /// <summary>
    /// Button subclass with Office-style theming. The highlight pen and colours below are static,
    /// so assigning them changes every instance at once, not a single button.
    /// </summary>
    public class ButtonOfficeXP2 : System.Windows.Forms.Button
    {
        /// <summary>
        /// Until assigned, these hold default values: a null pen and Color.Empty.
        /// </summary>
        public static Pen BorderHighlightPen = default(Pen);
        public static Color BackgroundHighlightColor = default(Color);
        public static Color BackgroundMouseDownColor = default(Color);

        private bool m_EnableTheme;
        public bool EnableTheme
        {
            get
            {
                return default;
            }
            set
            {
            }
        }

        public ButtonOfficeXP2() : base()
        {
        }

        public bool UseTheme
        {
            get
            {
                return default;
            }
        }

        protected override void WndProc(ref Message message)
        {
        }

        private void UpdateThemeMode()
        {
        }

        protected override void OnMouseEnter(EventArgs eventargs)
        {
        }

        protected override void OnMouseLeave(EventArgs eventargs)
        {
        }

        protected override void OnMouseDown(MouseEventArgs mevent)
        {
        }

        protected override void OnMouseUp(MouseEventArgs mevent)
        {
        }

        protected override void OnPaint(PaintEventArgs pevent)
        {
        }

        private void SetColors()
        {
        }

        protected override void OnVisibleChanged(EventArgs e)
        {
        }
    }
}
