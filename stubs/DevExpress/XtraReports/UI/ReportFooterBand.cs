// Stand-in for DevExpress.XtraReports.UI.ReportFooterBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class ReportFooterBand : Band
    {
    }
}
