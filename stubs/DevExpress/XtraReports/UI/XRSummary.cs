// Stand-in for DevExpress.XtraReports.UI.XRSummary (DevExpress.XtraReports): the running summary
// a label prints; its settings are stored.
namespace DevExpress.XtraReports.UI
{
    public class XRSummary
    {
        public string FormatString { get; set; }
        public bool IgnoreNullValues { get; set; }
    }
}
