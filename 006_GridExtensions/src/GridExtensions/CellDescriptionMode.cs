namespace GridExtensions
{
    /// <summary>Where a DataEntryGrid takes a cell's description from.</summary>
    public enum CellDescriptionMode { None, Default, Custom }
}
