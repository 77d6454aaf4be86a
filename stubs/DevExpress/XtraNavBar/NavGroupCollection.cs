// Stand-in for DevExpress.XtraNavBar.NavGroupCollection (DevExpress.XtraNavBar).
using System.Collections.ObjectModel;

namespace DevExpress.XtraNavBar
{
    public class NavGroupCollection : Collection<NavBarGroup>
    {
        public void AddRange(NavBarGroup[] groups)
        {
            foreach (NavBarGroup g in groups) Add(g);
        }
    }
}
