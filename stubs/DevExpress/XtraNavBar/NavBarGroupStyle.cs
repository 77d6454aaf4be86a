// Stand-in for DevExpress.XtraNavBar.NavBarGroupStyle (DevExpress.XtraNavBar).
namespace DevExpress.XtraNavBar
{
    public enum NavBarGroupStyle { Default, LargeIconsText, SmallIconsText, LargeIconsList, SmallIconsList, ControlContainer }
}
