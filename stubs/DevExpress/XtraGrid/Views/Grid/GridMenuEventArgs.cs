// Stand-in for DevExpress.XtraGrid.Views.Grid.GridMenuEventArgs (DevExpress.XtraGrid): the
// context menu a grid view is about to show and where it was asked for.
using System;
using DevExpress.Utils.Menu;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridMenuEventArgs : EventArgs
    {
        public GridMenuEventArgs(GridHitInfo hitInfo, DXPopupMenu menu) { HitInfo = hitInfo; Menu = menu; }
        public GridHitInfo HitInfo { get; private set; }
        public DXPopupMenu Menu { get; private set; }
        public bool Allow { get; set; } = true;
    }
}
