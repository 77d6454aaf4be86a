// Stand-in for the current-cell border settings of Syncfusion's GridTableControl (Syncfusion
// Grouping): the line style of each side; look-only, stored.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class CurrentCellBorderStyle
    {
        public ButtonBorderStyle Top { get; set; }
        public ButtonBorderStyle Bottom { get; set; }
        public ButtonBorderStyle Left { get; set; }
        public ButtonBorderStyle Right { get; set; }
    }
}
