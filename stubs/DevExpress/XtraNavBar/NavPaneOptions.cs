// Stand-in for DevExpress.XtraNavBar.NavPaneOptions (DevExpress.XtraNavBar): navigation pane
// buttons; stored.
namespace DevExpress.XtraNavBar
{
    public class NavPaneOptions
    {
        public bool ShowGroupButtons { get; set; } = true;
        public bool ShowOverflowButton { get; set; } = true;
        public bool ShowOverflowPanel { get; set; } = true;
    }
}
