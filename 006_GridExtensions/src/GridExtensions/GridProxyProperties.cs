namespace GridExtensions
{
    /// <summary>Layout helpers of a grid reached through BaseGrid.ProxyProperties.</summary>
    public class GridProxyProperties
    {
        private readonly BaseGrid grid;
        internal GridProxyProperties(BaseGrid grid) { this.grid = grid; }

        /// <summary>The grid's column count.</summary>
        public int ColCount { get { return grid.ColCount; } set { grid.ColCount = value; } }

        /// <summary>Sets the width of columns fromCol..toCol.</summary>
        public void SetColWidth(int fromCol, int toCol, int width)
        {
            for (int c = fromCol; c <= toCol; c++) grid.Model.ColWidths[c] = width;
        }
    }
}
