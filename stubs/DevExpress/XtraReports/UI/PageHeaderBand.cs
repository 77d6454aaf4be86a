// Stand-in for DevExpress.XtraReports.UI.PageHeaderBand (DevExpress.XtraReports): the band printed at the top of each page.
namespace DevExpress.XtraReports.UI
{
    public class PageHeaderBand : Band
    {
    }
}
