// Stand-in for DevExpress.XtraPivotGrid.PivotArea (DevExpress.XtraPivotGrid).
namespace DevExpress.XtraPivotGrid
{
    public enum PivotArea { RowArea, ColumnArea, FilterArea, DataArea }
}
