namespace GridExtensions
{
    /// <summary>How a cell's text lines up (DataEntryGrid.CellHorizontalAlign).</summary>
    public enum eCellJustify { MiddleLeft, MiddleCenter, MiddleRight }
}
