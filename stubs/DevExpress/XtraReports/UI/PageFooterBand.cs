// Stand-in for DevExpress.XtraReports.UI.PageFooterBand (DevExpress.XtraReports): the band printed at the bottom of each page.
namespace DevExpress.XtraReports.UI
{
    public class PageFooterBand : Band
    {
    }
}
