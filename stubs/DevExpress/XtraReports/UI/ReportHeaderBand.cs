// Stand-in for DevExpress.XtraReports.UI.ReportHeaderBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class ReportHeaderBand : Band
    {
    }
}
