namespace GridExtensions
{
    /// <summary>How a column's cells are edited (DataEntryGrid.ColumnEditStyle); esNone: not at all.</summary>
    public enum eEditStyles1 { esNone, esText }
}
