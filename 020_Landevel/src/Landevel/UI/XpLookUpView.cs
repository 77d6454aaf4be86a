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
    }
}
