namespace GridExtensions
{
    /// <summary>Hidden state of columns, as BaseGrid.ColHidden(col) reads and writes it.</summary>
    public class GridColHidden
    {
        private readonly BaseGrid grid;
        internal GridColHidden(BaseGrid grid) { this.grid = grid; }

        public bool this[int colIndex]
        {
            get { return grid.Cols[colIndex].Hidden; }
            set { grid.Cols[colIndex].Hidden = value; }
        }
    }
}
