// Stand-in for DevExpress.Utils.DefaultToolTipController (DevExpress.Utils): the default tool
// tip settings of a form; stored only.
using System.ComponentModel;

namespace DevExpress.Utils
{
    public class DefaultToolTipController : Component
    {
        public DefaultToolTipController() { }
        public DefaultToolTipController(IContainer container) : this() { container?.Add(this); }
        public ToolTipController DefaultController { get; } = new ToolTipController();
    }
}
