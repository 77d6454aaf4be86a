// Stand-in for DevExpress.XtraNavBar.NavBarItem (DevExpress.XtraNavBar): an item of a
// navigation bar; a group shows it as a link, and clicking the link raises LinkClicked.
using System.ComponentModel;

namespace DevExpress.XtraNavBar
{
    public class NavBarItem : Component
    {
        public event NavBarLinkEventHandler LinkClicked;

        public string Caption { get; set; }

        public string Name { get; set; }

        public int SmallImageIndex { get; set; }

        internal void RaiseLinkClicked(NavBarItemLink link)
        {
            if (LinkClicked != null)
                LinkClicked(this, new NavBarLinkEventArgs(link));
        }
    }
}
