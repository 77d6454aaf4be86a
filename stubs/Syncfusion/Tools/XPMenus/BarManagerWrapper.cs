// Stand-in for the Wrapper settings of a Syncfusion XPMenus bar manager (Syncfusion.Tools):
// look-only, stored.
namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class BarManagerWrapper
    {
        public bool AssignParentMeasure { get; set; }
        public bool BoldTextOnDoubleClick { get; set; }
        public bool ExternalFont { get; set; }
        public bool GainFocusOnCustomization { get; set; }
    }
}
