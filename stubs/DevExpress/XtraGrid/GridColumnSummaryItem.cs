// Stand-in for DevExpress.XtraGrid.GridColumnSummaryItem (DevExpress.XtraGrid): the total shown
// under a grid column; stored only.
namespace DevExpress.XtraGrid
{
    public class GridColumnSummaryItem
    {
        public Data.SummaryItemType SummaryType { get; set; } = Data.SummaryItemType.None;
        public string DisplayFormat { get; set; }
    }
}
