// Stand-in for DevExpress.XtraReports.UI.XRLabel (DevExpress.XtraReports): a report element; its
// settings are those of XRControl.
namespace DevExpress.XtraReports.UI
{
    public class XRLabel : XRControl
    {
        public XRSummary Summary { get; set; }
    }
}
