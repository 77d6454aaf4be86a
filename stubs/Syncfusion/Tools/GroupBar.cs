// Stand-in for Syncfusion.Windows.Forms.Tools.GroupBar (Syncfusion.Tools): an Outlook-style bar
// of stacked groups, a panel.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GroupBar : Panel
    {
    }
}
