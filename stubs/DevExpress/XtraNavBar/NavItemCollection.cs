// Stand-in for DevExpress.XtraNavBar.NavItemCollection (DevExpress.XtraNavBar).
using System.Collections.ObjectModel;

namespace DevExpress.XtraNavBar
{
    public class NavItemCollection : Collection<NavBarItem>
    {
        public void AddRange(NavBarItem[] items)
        {
            foreach (NavBarItem i in items) Add(i);
        }
    }
}
