// Stand-in for DevExpress.XtraReports.UI.XRTableRow (DevExpress.XtraReports): a row of a report table.
namespace DevExpress.XtraReports.UI
{
    public class XRTableRow : XRControl
    {
    }
}
