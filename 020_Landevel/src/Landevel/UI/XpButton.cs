/*
 * Button subclass that only stores shape, gradient, colour, icon and other settings as plain
 * auto-properties. No member here reads them, so setting them changes nothing the base Button
 * draws.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// Button with the shape/gradient/highlight settings the screens set (look only, stored).
    /// </summary>
    public class XpButton : Button
    {
        public enum ButtonTypes { Rectangle, Rounded, Ellipse }
        public enum GradientTypes { None, Linear, Radial }

        public ButtonTypes ButtonShape { get; set; }
        public GradientTypes GradientType { get; set; }
        public Color BorderColor { get; set; }
        /// <summary>
        /// BoderColor and BorderColor are two separate stored values, so setting one leaves the
        /// other unchanged.
        /// </summary>
        public Color BoderColor { get; set; }
        public Color HighlightColor { get; set; }
        public Color HighlightColorEnd { get; set; }
        public Color PressColor { get; set; }
        public Color PressColorEnd { get; set; }
        public Color ButtonColor { get; set; }
        public Color OnLostFocusButtonColor { get; set; }
        public Color OnMouseEnterBoderColor { get; set; }
        public Color OnMouseEnterFontColor { get; set; }
        public Icon Icon { get; set; }
        public bool PaintBackColor { get; set; }
        public bool ShowItemToolTips { get; set; }
        /// <summary>
        /// ACol and XpThemes accept any object and are only held.
        /// </summary>
        public object ACol { get; set; }
        public object XpThemes { get; set; }
    }
}
