// Stand-in for DevExpress.XtraBars.DefaultBarAndDockingController (DevExpress.XtraBars): the
// application-wide look of bars; stored only.
using System.ComponentModel;

namespace DevExpress.XtraBars
{
    public class DefaultBarAndDockingController : Component, ISupportInitialize
    {
        public DefaultBarAndDockingController() { }
        public DefaultBarAndDockingController(IContainer container) : this() { container?.Add(this); }
        public BarAndDockingController Controller { get; } = new BarAndDockingController();
        /// <summary>The controller's bar looks.</summary>
        public BarManagerAppearances AppearancesBar { get { return Controller.AppearancesBar; } }
        public DevExpress.Utils.ImageCollectionStreamer ImageStream { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
