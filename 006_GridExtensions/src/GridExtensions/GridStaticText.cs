namespace GridExtensions
{
    /// <summary>Read-only cell texts: StaticText(row, col) = text shows text in a cell that cannot be edited.</summary>
    public class GridStaticText
    {
        private readonly BaseGrid grid;
        internal GridStaticText(BaseGrid grid) { this.grid = grid; }

        public string this[int rowIndex, int colIndex]
        {
            get { return grid[rowIndex, colIndex].Text; }
            set { grid[rowIndex, colIndex].Text = value; grid[rowIndex, colIndex].CellType = "Static"; }
        }
    }
}
