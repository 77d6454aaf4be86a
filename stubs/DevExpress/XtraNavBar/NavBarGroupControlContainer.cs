// Stand-in for DevExpress.XtraNavBar.NavBarGroupControlContainer (DevExpress.XtraNavBar): the
// panel holding a group's controls; it fills the navigation bar.
using System.Windows.Forms;

namespace DevExpress.XtraNavBar
{
    public class NavBarGroupControlContainer : Panel
    {
        public NavBarGroupControlContainer() { Dock = DockStyle.Fill; }
        public int ImageIndex { get; set; } = -1;
    }
}
