// Stand-in for DevExpress.XtraReports.UI.XRPageInfo (DevExpress.XtraReports): page number or
// date text of a report, from a format string.
namespace DevExpress.XtraReports.UI
{
    public class XRPageInfo : XRControl
    {
        public string Format { get; set; }
        public DevExpress.XtraPrinting.PageInfo PageInfo { get; set; }
    }
}
