// Stand-in for the appearance of DevExpress.XtraNavBar.NavBarGroup (DevExpress.XtraNavBar):
// colours plus a background appearance; stored.
using DevExpress.Utils;

namespace DevExpress.XtraNavBar
{
    public class NavBarGroupAppearance : AppearanceObject
    {
        public AppearanceObject Background { get; } = new AppearanceObject();
        public bool BackgroundImageVisible { get; set; }
    }
}
