// Stand-in for Syncfusion.Windows.Forms.Tools.AutoComplete (Syncfusion.Tools): the auto-complete
// component of text boxes; the program only declares one, so it carries no members yet.
using System.ComponentModel;

namespace Syncfusion.Windows.Forms.Tools
{
    public class AutoComplete : Component
    {
    }
}
