// Stand-in for DevExpress.XtraNavBar.NavBarImage (DevExpress.XtraNavBar).
namespace DevExpress.XtraNavBar
{
    public enum NavBarImage { Default, Large, Small }
}
