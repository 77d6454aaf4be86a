// Stand-in for DevExpress.XtraReports.UI.XRControl (DevExpress.XtraReports): a report element
// with position, size, text, font, colours, borders and child elements; all stored.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    public class XRControl : Component, ISupportInitialize
    {
        /// <summary>The designer's batch of settings (nothing to defer here).</summary>
        public void BeginInit() { }
        public void EndInit() { }
        public string Name { get; set; }
        public string Text { get; set; }
        /// <summary>
        /// An unset Font reads null here, while the library's control takes its parent's font;
        /// XtraReport's drawing falls back to the parent's font or the system font.
        /// </summary>
        public Font Font { get; set; }
        /// <summary>
        /// An unset ForeColor stays Color.Empty here instead of being inherited; XtraReport's
        /// drawing paints it black.
        /// </summary>
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public float BorderWidth { get; set; }
        public BorderSide Borders { get; set; }
        public PaddingInfo Padding { get; set; }
        public DevExpress.Utils.PointFloat LocationFloat { get; set; }
        public SizeF SizeF { get; set; }
        public float HeightF { get { return SizeF.Height; } set { SizeF = new SizeF(SizeF.Width, value); } }
        public float WidthF { get { return SizeF.Width; } set { SizeF = new SizeF(value, SizeF.Height); } }
        public float Dpi { get; set; } = 100f;
        public string StyleName { get; set; }
        public bool KeepTogether { get; set; }
        public bool Visible { get; set; } = true;
        public List<XRControl> Controls { get; } = new List<XRControl>();
        public double Weight { get; set; } = 1;
        public StylePriority StylePriority { get; } = new StylePriority();
        public StyleUsing StyleUsing { get; } = new StyleUsing();
        public TextAlignment TextAlignment { get; set; }
        public Size Size { get { return Size.Round(SizeF); } set { SizeF = value; } }
        public Point Location { get { return Point.Round(new PointF(LocationFloat.X, LocationFloat.Y)); } set { LocationFloat = new DevExpress.Utils.PointFloat(value.X, value.Y); } }
        public bool Multiline { get; set; }
        public bool WordWrap { get; set; } = true;
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public XRControlScripts Scripts { get; } = new XRControlScripts();
        public BrickStringFormat StringFormat { get; set; }
    }
}
