// Stand-in for DevExpress.XtraReports.UI.XRLine (DevExpress.XtraReports): a line element of a report.
namespace DevExpress.XtraReports.UI
{
    public class XRLine : XRControl
    {
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
    }
}
