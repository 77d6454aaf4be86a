namespace GridExtensions
{
    /// <summary>A column group of a DataEntryGrid (by its header name) and the captions its
    /// columns show (DataEntryGrid.ColumnRenameInfo).</summary>
    public class GridRenameColumnInfo
    {
        public GridRenameColumnInfo(string headerName, string[] captions) { HeaderName = headerName; Captions = captions; }
        public string HeaderName { get; private set; }
        public string[] Captions { get; private set; }
    }
}
