// Stand-in for DevExpress.XtraBars.BarManagerAppearances (DevExpress.XtraBars): appearances of
// docked bars (only stored).
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public class BarManagerAppearances
    {
        public AppearanceObject ItemsFont { get; } = new AppearanceObject();
        public AppearanceObject DockedBar { get; } = new AppearanceObject();
        public AppearanceObject MenuItem { get; } = new AppearanceObject();
    }
}
