// Stand-in for DevExpress.XtraGrid.GridSummaryItem (DevExpress.XtraGrid): a column's
// footer summary (kind, field, format).
using DevExpress.Data;

namespace DevExpress.XtraGrid
{
    public class GridSummaryItem
    {
        public SummaryItemType SummaryType { get; set; } = SummaryItemType.None;
        public string FieldName { get; set; }
        public string DisplayFormat { get; set; }
    }
}
