// Stand-in for DevExpress.XtraReports.UI.DetailBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class DetailBand : Band
    {
    }
}
