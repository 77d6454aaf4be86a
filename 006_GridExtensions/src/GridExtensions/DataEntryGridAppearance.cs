namespace GridExtensions
{
    /// <summary>How a data entry grid's cells look (DataEntryGrid.Appearance); stored.</summary>
    public class DataEntryGridAppearance
    {
        public GridCellAppearance CellAppearance { get; } = new GridCellAppearance();
    }
}
