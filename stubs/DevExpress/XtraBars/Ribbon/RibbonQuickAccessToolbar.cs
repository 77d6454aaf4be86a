// Stand-in for DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbar (DevExpress.XtraBars): the
// items linked to a ribbon's quick access toolbar.
namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonQuickAccessToolbar
    {
        public RibbonQuickToolbarItemLinkCollection ItemLinks { get; } = new RibbonQuickToolbarItemLinkCollection();
    }
}
