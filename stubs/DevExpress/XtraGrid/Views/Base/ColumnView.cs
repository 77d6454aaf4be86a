// Stand-in for DevExpress.XtraGrid.Views.Base.ColumnView (DevExpress.XtraGrid): a view with
// columns; it lays its columns (caption, visibility, order, width, format, sort) over the
// grid's DataGridView columns and maps row handles to the grid's rows.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public class ColumnView : BaseView
    {
        private bool syncing;

        public ColumnView()
        {
            Columns = new GridColumnCollection(this);
            SortInfo = new GridColumnSortInfoCollection(this);
        }

        public GridColumnCollection Columns { get; private set; }
        public GridColumnSortInfoCollection SortInfo { get; private set; }
        /// <summary>
        /// Stored only: neither ColumnView nor GridView reads these to style cells, unlike
        /// DevExpress, which paints matching cells with them.
        /// </summary>
        public List<StyleFormatCondition> FormatConditions { get; } = new List<StyleFormatCondition>();
        /// <summary>
        /// Assigning it filters nothing here; GridView's filter calls only write it after changing
        /// RowFilter, while in DevExpress assigning it applies the filter.
        /// </summary>
        public string ActiveFilterString { get; set; }
        private GridColumn focusedColumn;

        /// <summary>The column of the grid's current cell (the one set while there is none).</summary>
        public GridColumn FocusedColumn
        {
            get
            {
                if (GridControl == null || GridControl.CurrentCell == null) return focusedColumn;
                DataGridViewColumn dc = GridControl.Columns[GridControl.CurrentCell.ColumnIndex];
                return Columns.ColumnByFieldName(string.IsNullOrEmpty(dc.DataPropertyName) ? dc.Name : dc.DataPropertyName) ?? focusedColumn;
            }
            set
            {
                focusedColumn = value;
                if (value == null || GridControl == null || GridControl.CurrentRow == null) return;
                foreach (DataGridViewColumn dc in GridControl.Columns)
                    if (dc.DataPropertyName == value.FieldName || dc.Name == value.FieldName) { GridControl.CurrentCell = GridControl.CurrentRow.Cells[dc.Index]; return; }
            }
        }
        public int GroupCount { get; set; }

        public int RowCount { get { return GridControl == null ? 0 : GridControl.Rows.Count; } }

        public int FocusedRowHandle
        {
            get { return GridControl == null || GridControl.CurrentRow == null ? -1 : GridControl.CurrentRow.Index; }
            set
            {
                if (GridControl == null || value < 0 || value >= GridControl.Rows.Count) return;
                foreach (DataGridViewCell c in GridControl.Rows[value].Cells)
                    if (c.Visible) { GridControl.CurrentCell = c; break; }
            }
        }

        public DataRow GetDataRow(int rowHandle)
        {
            if (GridControl == null || rowHandle < 0 || rowHandle >= GridControl.Rows.Count) return null;
            DataRowView drv = GridControl.Rows[rowHandle].DataBoundItem as DataRowView;
            return drv == null ? null : drv.Row;
        }

        /// <summary>The row object (DataRowView of a bound table) shown at rowHandle; null when none.</summary>
        public object GetRow(int rowHandle)
        {
            if (GridControl == null || rowHandle < 0 || rowHandle >= GridControl.Rows.Count) return null;
            return GridControl.Rows[rowHandle].DataBoundItem;
        }

        public DataRow GetFocusedDataRow() { return GetDataRow(FocusedRowHandle); }

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            DataRow r = GetDataRow(rowHandle);
            // Only DataRowView-bound rows give values; rows of other lists give null, where
            // DevExpress reads the field from any list item.
            return r == null ? null : r[fieldName];
        }

        public object GetRowCellValue(int rowHandle, GridColumn column) { return GetRowCellValue(rowHandle, column.FieldName); }

        public int GetDataSourceRowIndex(int rowHandle)
        {
            DataRow r = GetDataRow(rowHandle);
            return r == null ? rowHandle : r.Table.Rows.IndexOf(r);
        }

        public int[] GetSelectedRows()
        {
            if (GridControl == null) return new int[0];
            List<int> rows = new List<int>();
            foreach (DataGridViewRow r in GridControl.SelectedRows) rows.Add(r.Index);
            if (rows.Count == 0 && GridControl.CurrentRow != null) rows.Add(GridControl.CurrentRow.Index);
            rows.Sort();
            return rows.ToArray();
        }

        public void DeleteSelectedRows()
        {
            int[] rows = GetSelectedRows();
            for (int i = rows.Length - 1; i >= 0; i--)
            {
                DataRow r = GetDataRow(rows[i]);
                if (r != null) r.Delete();
                else GridControl.Rows.RemoveAt(rows[i]);
            }
        }

        public void MoveFirst() { FocusedRowHandle = 0; }

        public void MakeRowVisible(int rowHandle, bool invalidate)
        {
            if (GridControl != null && rowHandle >= 0 && rowHandle < GridControl.Rows.Count)
                GridControl.FirstDisplayedScrollingRowIndex = rowHandle;
        }

        public void ClearSorting()
        {
            SortInfo.ClearCore();
            foreach (GridColumn c in Columns) c.SortOrderCore = DevExpress.Data.ColumnSortOrder.None;
            if (GridControl != null && GridControl.DataSource != null) SyncWithGrid();
        }

        /// <summary>
        /// Adds only missing fields and keeps existing columns, whereas DevExpress clears the
        /// collection and recreates every column.
        /// </summary>
        public void PopulateColumns()
        {
            if (GridControl == null) return;
            foreach (DataGridViewColumn dc in GridControl.Columns)
            {
                string field = string.IsNullOrEmpty(dc.DataPropertyName) ? dc.Name : dc.DataPropertyName;
                if (Columns.ColumnByFieldName(field) != null) continue;
                GridColumn c = new GridColumn();
                c.FieldName = field;
                c.Caption = dc.HeaderText;
                c.VisibleIndex = dc.DisplayIndex;
                Columns.Add(c);
            }
        }

        /// <summary>The type of a column's data, from the grid's DataTable.</summary>
        protected internal Type GetColumnType(string fieldName)
        {
            DataTable t = DataTableOf(GridControl == null ? null : GridControl.DataSource);
            return t != null && t.Columns.Contains(fieldName) ? t.Columns[fieldName].DataType : typeof(object);
        }

        private DataTable DataTableOf(object source)
        {
            if (source is DataTable) return (DataTable)source;
            if (source is DataView) return ((DataView)source).Table;
            if (source is BindingSource) return DataTableOf(((BindingSource)source).List);
            if (source is DataSet && ((DataSet)source).Tables.Count > 0)
            {
                string member = GridControl.DataMember;
                return string.IsNullOrEmpty(member) ? ((DataSet)source).Tables[0] : ((DataSet)source).Tables[member];
            }
            return null;
        }

        protected internal override void SyncWithGrid()
        {
            if (GridControl == null || GridControl.MainView != this || syncing) return;
            syncing = true;
            try
            {
                PopulateColumns();
                foreach (GridColumn c in Columns) ApplyColumn(c);
                ApplySort();
            }
            finally { syncing = false; }
        }

        /// <summary>Lays a column's settings over the grid column bound to its field.</summary>
        protected internal void ApplyColumn(GridColumn c)
        {
            if (GridControl == null || GridControl.MainView != this || c.FieldName == null) return;
            foreach (DataGridViewColumn dc in GridControl.Columns)
            {
                if (dc.DataPropertyName != c.FieldName && dc.Name != c.FieldName) continue;
                if (!string.IsNullOrEmpty(c.Caption)) dc.HeaderText = c.Caption;
                dc.Visible = c.Visible;
                if (c.VisibleIndex >= 0 && c.VisibleIndex < GridControl.Columns.Count) dc.DisplayIndex = c.VisibleIndex;
                if (c.Width > 0) dc.Width = c.Width;
                if (!string.IsNullOrEmpty(c.DisplayFormat.FormatString)) dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString;
                // Only a left-fixed column already shown first is frozen; DevExpress keeps every
                // left-fixed column at the left edge.
                dc.Frozen = c.Fixed == FixedStyle.Left && dc.DisplayIndex == 0;
                return;
            }
        }

        /// <summary>Regroups the rows after a column's GroupIndex changed.</summary>
        protected internal virtual void ApplyGrouping() { ApplySort(); }

        /// <summary>The grouped columns in GroupIndex order.</summary>
        public List<GridColumn> GroupedColumns()
        {
            List<GridColumn> g = new List<GridColumn>();
            foreach (GridColumn c in Columns) if (c.GroupIndex >= 0) g.Add(c);
            g.Sort((a, b) => a.GroupIndex.CompareTo(b.GroupIndex));
            return g;
        }

        /// <summary>Sorts the grid's data by the sorted columns, in SortIndex order.</summary>
        protected internal void ApplySort()
        {
            if (GridControl == null) return;
            DataTable t = DataTableOf(GridControl.DataSource);
            if (t == null) return;
            List<string> parts = new List<string>();
            // grouped columns sort first, in GroupIndex order
            foreach (GridColumn g in GroupedColumns())
                if (t.Columns.Contains(g.FieldName)) parts.Add("[" + g.FieldName + "]" + (g.SortOrder == DevExpress.Data.ColumnSortOrder.Descending ? " DESC" : " ASC"));
            foreach (GridColumnSortInfo s in SortInfo)
                if (s.SortOrder != DevExpress.Data.ColumnSortOrder.None && t.Columns.Contains(s.Column.FieldName))
                    parts.Add("[" + s.Column.FieldName + "]" + (s.SortOrder == DevExpress.Data.ColumnSortOrder.Descending ? " DESC" : " ASC"));
            // This writes the DataTable's DefaultView.Sort, so anything else bound to that view
            // sees the order; DevExpress sorts inside the grid and leaves the source alone.
            t.DefaultView.Sort = string.Join(", ", parts);
        }
    }
}
