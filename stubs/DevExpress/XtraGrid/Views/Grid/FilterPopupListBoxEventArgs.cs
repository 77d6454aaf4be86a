// Stand-in for DevExpress.XtraGrid.Views.Grid.FilterPopupListBoxEventArgs (DevExpress.XtraGrid):
// the column whose filter list is about to show, and its entries.
using System;
using System.Collections.Generic;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Grid
{
    public class FilterPopupListBoxEventArgs : EventArgs
    {
        public FilterPopupListBoxEventArgs(GridColumn column) { Column = column; }
        public GridColumn Column { get; private set; }
        public List<FilterItem> Items { get; } = new List<FilterItem>();
    }
}
