using System;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>
    /// The grid seen through BaseGrid.Grid: cells by [row, col], the value, extra data and enabled
    /// state of the working range (Range, else the current cell), the current row/column, and text
    /// search in a column.
    /// </summary>
    public class GridFacade
    {
        private readonly BaseGrid grid;

        internal GridFacade(BaseGrid grid) { this.grid = grid; }

        public GridStyleInfo this[int rowIndex, int colIndex] { get { return grid[rowIndex, colIndex]; } }

        public GridRangeInfo Range { get; set; }

        private GridRangeInfo Working { get { return Range ?? grid.CurrentCell.Range; } }

        public string Value
        {
            get { GridRangeInfo r = Working; return grid[r.Top, r.Left].Text; }
            set { foreach (int r in Working.GetRows()) foreach (int c in Working.GetCols()) grid[r, c].Text = value; }
        }

        /// <summary>Data kept with the working range's cells (GridExtaDataStyleProperties.ExtraData).</summary>
        public object ExtraData
        {
            get { GridRangeInfo r = Working; return new GridExtaDataStyleProperties(grid[r.Top, r.Left]).ExtraData; }
            set { foreach (int r in Working.GetRows()) foreach (int c in Working.GetCols()) new GridExtaDataStyleProperties(grid[r, c]).ExtraData = value; }
        }

        public bool Enable
        {
            get { GridRangeInfo r = Working; return grid[r.Top, r.Left].Enabled; }
            set { foreach (int r in Working.GetRows()) foreach (int c in Working.GetCols()) grid[r, c].Enabled = value; }
        }
        public bool Enabled { get { return grid.Enabled; } set { grid.Enabled = value; } }

        public int Row { get { return grid.CurrentCell.RowIndex; } set { grid.CurrentCell.MoveTo(value, grid.CurrentCell.ColIndex); } }
        public int Col { get { return grid.CurrentCell.ColIndex; } set { grid.CurrentCell.MoveTo(grid.CurrentCell.RowIndex, value); } }
        public int RowCount { get { return grid.RowCount; } set { grid.RowCount = value; } }
        public int ColCount { get { return grid.ColCount; } set { grid.ColCount = value; } }
        public GridModelRowColOperations Rows { get { return grid.Model.Rows; } }
        public GridModelRowColOperations Cols { get { return grid.Model.Cols; } }

        /// <summary>Sets every column to this width.</summary>
        public int ColumnWidths { set { for (int c = 1; c <= grid.ColCount; c++) grid.ColWidths[c] = value; } }

        /// <summary>The first row from startRow on (skipping skipRowIndex) whose text in colIndex
        /// equals searchText, ignoring case; -1 when there is none.</summary>
        public int FindText(int colIndex, int startRow, int skipRowIndex, string searchText, bool bSearchFormattedText)
        {
            for (int r = Math.Max(0, startRow); r <= grid.RowCount; r++)
            {
                if (r == skipRowIndex) continue;
                GridStyleInfo s = grid[r, colIndex];
                if (string.Equals(bSearchFormattedText ? s.FormattedText : s.Text, searchText, StringComparison.OrdinalIgnoreCase)) return r;
            }
            return -1;
        }

        public System.Drawing.Color BackColor { get { return grid.BackColor; } set { grid.BackColor = value; } }
        public System.Drawing.Color ForeColor { get { return grid.ForeColor; } set { grid.ForeColor = value; } }
        public System.Drawing.Point Location { get { return grid.Location; } set { grid.Location = value; } }
        public System.Drawing.Size Size { get { return grid.Size; } set { grid.Size = value; } }
        public int TabIndex { get { return grid.TabIndex; } set { grid.TabIndex = value; } }
        /// <summary>The control holding the grid cells: the grid itself.</summary>
        public System.Windows.Forms.Control Parent { get { return grid; } }

        public void CancelEdit() { grid.CurrentCell.CancelEdit(); }
        public void Refresh() { grid.Refresh(); }
    }
}
