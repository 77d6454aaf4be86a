namespace GridExtensions
{
    /// <summary>Cell texts by (row, col), as BaseGrid.TextMatrix(row, col) reads and writes them.</summary>
    public class GridTextMatrix
    {
        private readonly BaseGrid grid;
        internal GridTextMatrix(BaseGrid grid) { this.grid = grid; }

        public string this[int rowIndex, int colIndex]
        {
            get { return grid[rowIndex, colIndex].Text; }
            set { grid[rowIndex, colIndex].Text = value; }
        }
    }
}
