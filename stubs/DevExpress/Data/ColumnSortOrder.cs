// Stand-in for DevExpress.Data.ColumnSortOrder (DevExpress.Data): how a grid column sorts.
namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
}
