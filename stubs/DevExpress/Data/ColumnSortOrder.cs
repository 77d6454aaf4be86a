// Stand-in for DevExpress.Data.ColumnSortOrder (DevExpress.Data).
namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
}
