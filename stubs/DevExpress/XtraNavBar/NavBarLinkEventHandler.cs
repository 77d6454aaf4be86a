// Stand-in for DevExpress.XtraNavBar.NavBarLinkEventHandler (DevExpress.XtraNavBar).
namespace DevExpress.XtraNavBar
{
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);
}
