// Stand-in for DevExpress.XtraReports.UI.PageHeaderBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class PageHeaderBand : Band
    {
    }
}
