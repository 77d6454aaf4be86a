// Stand-in for DevExpress.XtraReports.UI.PageFooterBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class PageFooterBand : Band
    {
    }
}
