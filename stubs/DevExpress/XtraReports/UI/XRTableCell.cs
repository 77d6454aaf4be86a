// Stand-in for DevExpress.XtraReports.UI.XRTableCell (DevExpress.XtraReports): a cell of a report table row.
namespace DevExpress.XtraReports.UI
{
    public class XRTableCell : XRControl
    {
    }
}
