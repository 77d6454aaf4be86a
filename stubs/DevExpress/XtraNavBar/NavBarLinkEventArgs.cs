// Stand-in for DevExpress.XtraNavBar.NavBarLinkEventArgs (DevExpress.XtraNavBar): the link
// that was clicked.
namespace DevExpress.XtraNavBar
{
    public class NavBarLinkEventArgs : System.EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link)
        {
            Link = link;
        }

        public NavBarItemLink Link { get; private set; }
    }
}
