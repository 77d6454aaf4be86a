// Stand-in for Syncfusion.Windows.Forms.Tools.GroupBarItem (Syncfusion.Tools): one group of a
// GroupBar, its caption and the control it shows.
using System.ComponentModel;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GroupBarItem : Component
    {
        public string Text { get; set; }
        public Control Client { get; set; }
    }
}
