namespace GridExtensions
{
    /// <summary>An entered row of a data entry grid: its number and its key (MGRID) the screens look its object up by.</summary>
    public class GridEntryRow
    {
        public GridEntryRow(int rowIndex, string mgrid) { RowIndex = rowIndex; MGRID = mgrid; }
        public int RowIndex { get; private set; }
        public string MGRID { get; private set; }
    }
}
