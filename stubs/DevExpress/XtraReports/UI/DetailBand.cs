// Stand-in for DevExpress.XtraReports.UI.DetailBand (DevExpress.XtraReports): the band printed once per data row.
namespace DevExpress.XtraReports.UI
{
    public class DetailBand : Band
    {
    }
}
