// Stand-in for DevExpress.XtraNavBar.NavBarGroup (DevExpress.XtraNavBar): a captioned group
// of item links of a NavBarControl.
using System.ComponentModel;

namespace DevExpress.XtraNavBar
{
    public class NavBarGroup : Component
    {
        private readonly NavLinkCollection itemLinks = new NavLinkCollection();

        public NavBarGroup()
        {
            Expanded = true;
        }

        public string Caption { get; set; }

        public string Name { get; set; }

        public bool Expanded { get; set; }

        public int GroupClientHeight { get; set; }

        public int SmallImageIndex { get; set; }

        public NavLinkCollection ItemLinks
        {
            get { return itemLinks; }
        }
    }
}
