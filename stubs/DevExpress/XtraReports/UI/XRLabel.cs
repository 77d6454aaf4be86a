// Stand-in for DevExpress.XtraReports.UI.XRLabel (DevExpress.XtraReports): a text element of a report.
namespace DevExpress.XtraReports.UI
{
    public class XRLabel : XRControl
    {
    }
}
