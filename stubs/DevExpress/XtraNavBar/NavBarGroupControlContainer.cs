// Stand-in for DevExpress.XtraNavBar.NavBarGroupControlContainer (DevExpress.XtraNavBar): the
// panel holding a group's controls; the navigation bar shows it under the group caption.
using System.Windows.Forms;

namespace DevExpress.XtraNavBar
{
    public class NavBarGroupControlContainer : Panel
    {
        public int ImageIndex { get; set; } = -1;
    }
}
