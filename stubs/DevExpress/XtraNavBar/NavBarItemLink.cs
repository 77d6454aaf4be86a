// Stand-in for DevExpress.XtraNavBar.NavBarItemLink (DevExpress.XtraNavBar): one NavBarItem
// shown inside one group.
namespace DevExpress.XtraNavBar
{
    public class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item)
        {
            Item = item;
        }

        public NavBarItem Item { get; private set; }

        public string Caption
        {
            get { return Item.Caption; }
        }
    }
}
