// Stand-in for DevExpress.XtraNavBar.ViewInfo.SkinExplorerBarViewInfoRegistrator
// (DevExpress.XtraNavBar): names the painting style of a navigation bar; look-only, stored.
namespace DevExpress.XtraNavBar.ViewInfo
{
    public class SkinExplorerBarViewInfoRegistrator
    {
        public SkinExplorerBarViewInfoRegistrator(string skinName) { SkinName = skinName; }
        public string SkinName { get; private set; }
    }
}
