// Stand-in for DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs (DevExpress.XtraGrid):
// the cell being drawn, its text and whether the handler drew it.
using System;

namespace DevExpress.XtraGrid.Views.Base
{
    public class RowCellCustomDrawEventArgs : EventArgs
    {
        public RowCellCustomDrawEventArgs(int rowHandle, Columns.GridColumn column, string cellText)
        { RowHandle = rowHandle; Column = column; CellText = cellText; }
        public int RowHandle { get; private set; }
        public Columns.GridColumn Column { get; private set; }
        public string CellText { get; set; }
        public bool Handled { get; set; }
        public Utils.AppearanceObject Appearance { get; } = new Utils.AppearanceObject();
    }

    public delegate void RowCellCustomDrawEventHandler(object sender, RowCellCustomDrawEventArgs e);
}
