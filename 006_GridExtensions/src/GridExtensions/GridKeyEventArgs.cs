using System.Windows.Forms;

namespace GridExtensions
{
    /// <summary>A key pressed in a grid, with the grid it was pressed in.</summary>
    public class GridKeyEventArgs : KeyEventArgs
    {
        public GridKeyEventArgs(BaseGrid grid, KeyEventArgs e) : base(e.KeyData) { Grid = grid; }

        public BaseGrid Grid { get; private set; }
    }
}
