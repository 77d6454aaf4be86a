// Stand-in for DevExpress.XtraBars.Ribbon.ShowPageHeadersMode (DevExpress.XtraBars).
namespace DevExpress.XtraBars.Ribbon
{
    public enum ShowPageHeadersMode { Default, Show, Hide, ShowOnMultiplePages }
}
