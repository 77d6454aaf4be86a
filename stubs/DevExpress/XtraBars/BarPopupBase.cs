// Stand-in for DevExpress.XtraBars.BarPopupBase (DevExpress.XtraBars): what a bar manager's pop-up
// items (sub menus, pop-up menus) have in common; here only a marker for BarManager.PopupControls.
namespace DevExpress.XtraBars
{
    public interface BarPopupBase { }
}
