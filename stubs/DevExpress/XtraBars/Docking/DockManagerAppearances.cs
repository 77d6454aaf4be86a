// Stand-in for DevExpress.XtraBars.Docking.DockManagerAppearances (DevExpress.XtraBars): the looks
// of dock panel parts (only stored).
using DevExpress.Utils;

namespace DevExpress.XtraBars.Docking
{
    public class DockManagerAppearances
    {
        public AppearanceObject DockPanelsButtonPanel { get; } = new AppearanceObject();
        public AppearanceObject HideContainer { get; } = new AppearanceObject();
        public AppearanceObject SelectedTabPageButton { get; } = new AppearanceObject();
        public AppearanceObject TabControl { get; } = new AppearanceObject();
    }
}
