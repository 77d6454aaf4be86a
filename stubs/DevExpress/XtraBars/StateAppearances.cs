// Stand-in for DevExpress.XtraBars.StateAppearances (DevExpress.XtraBars): an item's or bar's
// appearance per state; Normal colours are applied to the menu entries.
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
    }
}
