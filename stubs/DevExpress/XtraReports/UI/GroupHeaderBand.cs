// Stand-in for DevExpress.XtraReports.UI.GroupHeaderBand (DevExpress.XtraReports): a report band.
namespace DevExpress.XtraReports.UI
{
    public class GroupHeaderBand : Band
    {
    }
}
