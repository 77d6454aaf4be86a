// Stand-in for DevExpress.XtraNavBar.NavBarGroup (DevExpress.XtraNavBar): a group of a
// navigation bar; a ControlContainer group shows its container.
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.XtraNavBar
{
    public class NavBarGroup : Component
    {
        public NavBarGroupAppearance Appearance { get; } = new NavBarGroupAppearance();
        public string Caption { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public StringAlignment ContentImageAlignment { get; set; }
        public NavBarGroupControlContainer ControlContainer { get; set; }
        public int CustomHeight { get; set; }
        public NavBarImage GroupCaptionUseImage { get; set; }
        public NavBarGroupStyle GroupStyle { get; set; }
        public Size MinSizeImage { get; set; }
        public int SmallImageIndex { get; set; } = -1;
        public bool Expanded { get; set; } = true;
    }
}
