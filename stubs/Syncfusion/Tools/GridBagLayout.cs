// Stand-in for Syncfusion.Windows.Forms.Tools.GridBagLayout (Syncfusion.Tools): a layout
// manager for a container's controls; the layout it would apply is stored only, the controls
// keep the places the designer gives them.
using System.ComponentModel;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GridBagLayout : Component, ISupportInitialize
    {
        public GridBagLayout() { }
        public GridBagLayout(IContainer container) : this() { container?.Add(this); }
        public Control ContainerControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
