namespace GridExtensions
{
    /// <summary>Horizontal alignment of cells given to Formatting.SetAlignment.</summary>
    public enum CellAlignment { LeftAligned, CenterAligned, RightAligned }
}
