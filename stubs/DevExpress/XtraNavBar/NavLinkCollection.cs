// Stand-in for DevExpress.XtraNavBar.NavLinkCollection (DevExpress.XtraNavBar): the links of
// a group; adding an item makes a link to it.
using System.Collections.ObjectModel;

namespace DevExpress.XtraNavBar
{
    public class NavLinkCollection : Collection<NavBarItemLink>
    {
        internal System.EventHandler Changed;

        public NavBarItemLink Add(NavBarItem item)
        {
            NavBarItemLink link = new NavBarItemLink(item);
            Add(link);
            return link;
        }

        protected override void InsertItem(int index, NavBarItemLink item)
        {
            base.InsertItem(index, item);
            if (Changed != null) Changed(this, System.EventArgs.Empty);
        }
    }
}
