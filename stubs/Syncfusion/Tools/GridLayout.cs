// Stand-in for Syncfusion.Windows.Forms.Tools.GridLayout (Syncfusion.Tools): a layout manager
// component; the program only declares one, so it carries no members yet.
using System.ComponentModel;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GridLayout : Component
    {
    }
}
