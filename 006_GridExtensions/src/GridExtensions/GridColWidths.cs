namespace GridExtensions
{
    /// <summary>Column widths by column, as BaseGrid.ColWidth(col) reads and writes them.</summary>
    public class GridColWidths
    {
        private readonly BaseGrid grid;
        internal GridColWidths(BaseGrid grid) { this.grid = grid; }

        public int this[int colIndex]
        {
            get { return grid.Model.ColWidths[colIndex]; }
            set { grid.Model.ColWidths[colIndex] = value; }
        }
    }
}
