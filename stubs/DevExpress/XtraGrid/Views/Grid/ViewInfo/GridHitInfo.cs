// Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo (DevExpress.XtraGrid): what
// lies under a point of the grid (column header, cell or nothing).
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public class GridHitInfo
    {
        public GridHitTest HitTest { get; internal set; }
        public GridColumn Column { get; internal set; }
        public int RowHandle { get; internal set; } = -1;
        public bool InColumn { get { return HitTest == GridHitTest.Column; } }
        public bool InRow { get { return HitTest == GridHitTest.RowCell || HitTest == GridHitTest.Row; } }
        public bool InRowCell { get { return HitTest == GridHitTest.RowCell; } }
    }
}
