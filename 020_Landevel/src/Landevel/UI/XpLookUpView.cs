using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// The drop-down list of an XpLookUpComboBox; Grid is the list control itself, so clearing
    /// Grid.DataSource empties the list.
    /// </summary>
    public class XpLookUpView
    {
        public XpLookUpView(ListControl grid)
        {
            Grid = grid;
        }

        public ListControl Grid { get; private set; }

        /// <summary>The row the list has focused: the selected one (-1 with none).</summary>
        public int FocusedRowHandle { get { return Grid.SelectedIndex; } }
    }
}
