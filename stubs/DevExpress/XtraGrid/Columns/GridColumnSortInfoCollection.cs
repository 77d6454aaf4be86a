// Stand-in for DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection (DevExpress.XtraGrid):
// the sorted columns of a view in order; each change re-sorts the grid's data.
using System.Collections.Generic;
using DevExpress.Data;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    /// <summary>
    /// Unlike the DevExpress collection, this is a List, so inherited Clear, Insert and indexer
    /// changes skip re-sorting the view; Add, Remove and Move re-sort.
    /// </summary>
    public class GridColumnSortInfoCollection : List<GridColumnSortInfo>
    {
        private readonly ColumnView view;

        public GridColumnSortInfoCollection(ColumnView view) { this.view = view; }

        public GridColumnSortInfo Add(GridColumn column, ColumnSortOrder sortOrder)
        {
            Remove(column);
            GridColumnSortInfo info = new GridColumnSortInfo(column, sortOrder);
            base.Add(info);
            column.SortOrderCore = sortOrder;
            view.ApplySort();
            return info;
        }

        public void AddRange(GridColumnSortInfo[] infos) { foreach (GridColumnSortInfo i in infos) Add(i.Column, i.SortOrder); }

        public void Remove(GridColumn column)
        {
            int i = IndexOf(column);
            if (i >= 0) { RemoveAt(i); view.ApplySort(); }
        }

        public int IndexOf(GridColumn column) { return FindIndex(s => s.Column == column); }

        internal void Move(GridColumn column, int index)
        {
            int i = IndexOf(column);
            if (i < 0 || index < 0) return;
            GridColumnSortInfo info = this[i];
            RemoveAt(i);
            Insert(System.Math.Min(index, Count), info);
            view.ApplySort();
        }

        internal void ClearCore() { base.Clear(); }
    }
}
