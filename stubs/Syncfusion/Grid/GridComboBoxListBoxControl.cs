// Stand-in for Syncfusion.Windows.Forms.Grid.GridComboBoxListBoxControl (Syncfusion Essential
// Grid is not served): the drop-down list of a combo box cell.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridComboBoxListBoxControl : ListBox
    {
    }
}
