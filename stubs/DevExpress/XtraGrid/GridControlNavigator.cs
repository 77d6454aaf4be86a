// Stand-in for DevExpress.XtraGrid.GridControlNavigator (DevExpress.XtraGrid): the record
// navigator of a grid ("Record {0} of {1}"); its buttons and text format are stored.
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraGrid
{
    public class GridControlNavigator : Control
    {
        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
        public string TextStringFormat { get; set; }
        public DevExpress.Utils.ToolTipIconType ToolTipIconType { get; set; }
    }
}
