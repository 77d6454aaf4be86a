// Stand-in for DevExpress.XtraReports.UI.StyleUsing (DevExpress.XtraReports): which settings a
// report style supplies; stored.
namespace DevExpress.XtraReports.UI
{
    /// <summary>
    /// Flags only stored here; every one starts true and nothing shown reads them.
    /// </summary>
    public class StyleUsing
    {
        public bool UseBorderDashStyle { get; set; } = true;
        public bool UseBorderWidth { get; set; } = true;
        public bool UseBorders { get; set; } = true;
        public bool UseFont { get; set; } = true;
        public bool UseForeColor { get; set; } = true;
        public bool UsePadding { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
        public bool UseTextTrimming { get; set; } = true;
    }
}
