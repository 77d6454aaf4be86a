// Stand-in for DevExpress.XtraNavBar.NavBarAppearances (DevExpress.XtraNavBar): the
// appearances of a navigation bar; Background colours the bar.
using DevExpress.Utils;

namespace DevExpress.XtraNavBar
{
    public class NavBarAppearances
    {
        public AppearanceObject Background { get; } = new AppearanceObject();
    }
}
