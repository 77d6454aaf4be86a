// Stand-in for DevExpress.XtraBars.BarAndDockingController (DevExpress.XtraBars): shared look
// settings of bars (only stored).
using System.ComponentModel;

namespace DevExpress.XtraBars
{
    /// <summary>
    /// Only stores settings; a DevExpress controller restyles the bars using it, this stub applies
    /// none.
    /// </summary>
    public class BarAndDockingController : Component, ISupportInitialize
    {
        public BarPropertiesBar PropertiesBar { get; } = new BarPropertiesBar();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public BarAndDockingController() { }
        public BarAndDockingController(IContainer container) { container?.Add(this); }

        public object Images { get; set; }
        public string PaintStyleName { get; set; } = "Default";
        public BarManagerAppearances AppearancesBar { get; } = new BarManagerAppearances();
        public Docking.DockManagerAppearances AppearancesDocking { get; } = new Docking.DockManagerAppearances();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
