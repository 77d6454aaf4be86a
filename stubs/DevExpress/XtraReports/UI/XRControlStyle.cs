// Stand-in for DevExpress.XtraReports.UI.XRControlStyle (DevExpress.XtraReports): a named
// style (font, colours, borders) that report elements refer to by StyleName.
using System.ComponentModel;
using System.Drawing;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    /// <summary>
    /// Every setting is only stored; StyleUsing starts all true and no setter changes it.
    /// </summary>
    public class XRControlStyle : Component
    {
        public string Name { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public float BorderWidth { get; set; }
        public BorderSide Borders { get; set; }
        public PaddingInfo Padding { get; set; }
        public StyleUsing StyleUsing { get; } = new StyleUsing();
        public float Dpi { get; set; } = 100f;
        public BorderDashStyle BorderDashStyle { get; set; }
        public TextAlignment TextAlignment { get; set; }
        public bool Multiline { get; set; }
    }
}
