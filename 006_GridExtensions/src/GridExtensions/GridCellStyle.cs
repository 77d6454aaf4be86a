namespace GridExtensions
{
    /// <summary>What a style gives cells (DataEntryGrid.SetStyle): only its looks, or its content too.</summary>
    public enum GridCellStyle { CellContent, NonCellContent }
}
