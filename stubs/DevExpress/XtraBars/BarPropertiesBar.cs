// Stand-in for the bar properties of DevExpress.XtraBars.BarAndDockingController
// (DevExpress.XtraBars): the direction sub-menus open in; look-only, stored.
namespace DevExpress.XtraBars
{
    public class BarPropertiesBar
    {
        public ExpandCollapseDirection ExpandingDirection { get; set; }
        public bool AllowLinkLighting { get; set; } = true;
        public System.Drawing.Size DefaultGlyphSize { get; set; }
        public System.Drawing.Size DefaultLargeGlyphSize { get; set; }
    }
}
