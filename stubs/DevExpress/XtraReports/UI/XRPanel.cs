// Stand-in for DevExpress.XtraReports.UI.XRPanel (DevExpress.XtraReports): a report element; its
// settings are those of XRControl.
namespace DevExpress.XtraReports.UI
{
    public class XRPanel : XRControl
    {
    }
}
