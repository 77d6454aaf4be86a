// Stand-in for DevExpress.XtraReports.UI.XRTableCell (DevExpress.XtraReports): a table cell.
namespace DevExpress.XtraReports.UI
{
    public class XRTableCell : XRControl
    {
    }
}
