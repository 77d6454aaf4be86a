// Stand-in for Syncfusion.Windows.Forms.Grid.GridDataBoundGrid (Syncfusion grid, not served): a
// grid showing its DataSource (a DataView, DataTable or list): column names in the header row,
// one grid row per data row. Row is the data row last clicked or moved to.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGrid : GridControlBase, ISupportInitialize
    {
        private object dataSource;

        public GridDataBoundGrid()
        {
            Grouping = new GridDataBoundGridGroupingOptions();
            Style = new GridDataBoundGridStyleOptions();
            Styles = new GridDataBoundGridStyles();
        }

        public GridDataBoundGridGroupingOptions Grouping { get; private set; }
        public GridDataBoundGridStyleOptions Style { get; private set; }
        public GridDataBoundGridStyles Styles { get; private set; }
        public bool ReadOnly { get; set; }
        public bool ThemesEnabled { get; set; }

        /// <summary>The grid's data rows and cells, counted from 0.</summary>
        public GridDataBoundGridTable Table { get { return new GridDataBoundGridTable(this); } }

        /// <summary>The number of data rows (the header row not counted).</summary>
        public int DataRowCount { get { return RowCount; } }

        /// <summary>The data row of the current cell (1 is the first data row, 0 the header).</summary>
        public int Row { get { return CurrentCell.RowIndex; } }

        public object DataSource
        {
            get { return dataSource; }
            set
            {
                UnhookListChanged();
                dataSource = value;
                var list = dataSource as IBindingList;
                if (list != null) list.ListChanged += OnListChanged;
                Refill();
            }
        }

        /// <summary>Clears the grid and fills it again from its DataSource when refill is true.</summary>
        public void Reset(bool refill)
        {
            RowCount = 0;
            ColCount = 0;
            if (refill) Refill();
        }

        public void BeginInit() { }
        public void EndInit() { }

        private void OnListChanged(object sender, ListChangedEventArgs e) { Refill(); }

        private void UnhookListChanged()
        {
            var list = dataSource as IBindingList;
            if (list != null) list.ListChanged -= OnListChanged;
        }

        private void Refill()
        {
            DataView view = dataSource as DataView;
            if (view == null && dataSource is DataTable) view = ((DataTable)dataSource).DefaultView;
            BeginUpdate();
            try
            {
                if (view != null)
                {
                    ColCount = view.Table.Columns.Count;
                    RowCount = view.Count;
                    for (int c = 0; c < view.Table.Columns.Count; c++)
                        this[0, c + 1].Text = view.Table.Columns[c].ColumnName;
                    for (int r = 0; r < view.Count; r++)
                        for (int c = 0; c < view.Table.Columns.Count; c++)
                            this[r + 1, c + 1].CellValue = view[r][c] is DBNull ? null : view[r][c];
                }
                else if (dataSource is IList)
                {
                    var list = (IList)dataSource;
                    ColCount = 1;
                    RowCount = list.Count;
                    for (int r = 0; r < list.Count; r++) this[r + 1, 1].CellValue = list[r];
                }
                else
                {
                    RowCount = 0;
                }
            }
            finally { EndUpdate(); }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) UnhookListChanged();
            base.Dispose(disposing);
        }
    }
}
