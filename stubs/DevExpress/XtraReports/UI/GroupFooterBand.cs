// Stand-in for DevExpress.XtraReports.UI.GroupFooterBand (DevExpress.XtraReports): the band printed after each group.
namespace DevExpress.XtraReports.UI
{
    public class GroupFooterBand : Band
    {
    }
}
