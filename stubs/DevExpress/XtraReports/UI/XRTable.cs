// Stand-in for DevExpress.XtraReports.UI.XRTable (DevExpress.XtraReports): a table element of a report.
namespace DevExpress.XtraReports.UI
{
    public class XRTable : XRControl
    {
    }
}
