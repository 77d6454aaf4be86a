// Stand-in for DevExpress.XtraNavBar.NavBarGroup (DevExpress.XtraNavBar): a captioned group
// of item links of a NavBarControl; a ControlContainer group shows its container instead.
using System.ComponentModel;
using System.Drawing;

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
        public NavLinkCollection ItemLinks
        {
            get { return itemLinks; }
        }

        public NavBarGroupAppearance Appearance { get; } = new NavBarGroupAppearance();
        public object Tag { get; set; }
        public StringAlignment ContentImageAlignment { get; set; }
        public NavBarGroupControlContainer ControlContainer { get; set; }
        public int CustomHeight { get; set; }
        /// <summary>
        /// Image settings are only stored here; this stub's bar shows captions as plain text
        /// without images, unlike DevExpress.
        /// </summary>
        public NavBarImage GroupCaptionUseImage { get; set; }
        public NavBarGroupStyle GroupStyle { get; set; }
        public Size MinSizeImage { get; set; }
        public int SmallImageIndex { get; set; } = -1;
    }
}
