// Stand-in for DevExpress.XtraNavBar.OptionsNavPane (DevExpress.XtraNavBar): navigation-pane
// looks; stored only.
namespace DevExpress.XtraNavBar
{
    public class OptionsNavPane
    {
        public int ExpandedWidth { get; set; }
        public bool ShowGroupButtons { get; set; } = true;
        public bool ShowOverflowButton { get; set; } = true;
        public bool ShowOverflowPanel { get; set; } = true;
    }
}
