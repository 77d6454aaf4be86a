// Stand-in for DevExpress.XtraReports.UI.StylePriority (DevExpress.XtraReports): which of a report
// element's own settings win over its style; stored.
namespace DevExpress.XtraReports.UI
{
    public class StylePriority
    {
        public bool UseBorders { get; set; } = true;
        public bool UseFont { get; set; } = true;
        public bool UsePadding { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
    }
}
