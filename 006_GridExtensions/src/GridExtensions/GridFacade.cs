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
        /// <summary>A column by number, or by name: its heading without blanks ("Apply From" is ApplyFrom).</summary>
        public GridColumnFacade Col(object col) { return new GridColumnFacade(grid, ColIndex(col)); }

        /// <summary>The cell of a row in the column named colName (see Col).</summary>
        public GridStyleInfo this[int rowIndex, string colName] { get { return grid[rowIndex, ColIndex(colName)]; } }

        private int ColIndex(object col)
        {
            string name = col as string;
            if (name == null) return Convert.ToInt32(col);
            for (int c = 0; c <= grid.ColCount; c++)
                if (string.Equals(grid[0, c].Text.Replace(" ", ""), name, StringComparison.OrdinalIgnoreCase)) return c;
            throw new ArgumentException("No column " + name, "col");
        }

        /// <summary>The row a new entry is typed in: the last row. Guess: the grid keeps one blank row at its end.</summary>
        public int NewRow { get { return grid.RowCount; } }

        /// <summary>Whether the row navigator (first-row buttons) of the grid shows; kept as set.</summary>
        public bool FirstRowNavigatorVisibility { get; set; }

        /// <summary>Copies the values of a row's cells (from column 0 on) into items.</summary>
        public void GetRowItems(int rowIndex, object[] items)
        {
            for (int c = 0; c < items.Length && c <= grid.ColCount; c++) items[c] = grid[rowIndex, c].CellValue;
        }

        /// <summary>Marks the column layout set up by the screen as fixed. Guess: the flag is only kept.</summary>
        public void LockControls() { ColumnsLocked = true; }

        public bool ColumnsLocked { get; private set; }

        /// <summary>Lets the user type in a column's cells or not.</summary>
        public void SetColEditable(int colIndex, bool editable)
        {
            for (int r = 1; r <= grid.RowCount; r++) grid[r, colIndex].ReadOnly = !editable;
        }

        /// <summary>The lookup columns: the column filled by picking (with the ID and other columns it writes, its format and its list).</summary>
        public System.Collections.Generic.Dictionary<int, object[]> LookUpColumns { get; } = new System.Collections.Generic.Dictionary<int, object[]>();

        public void AddLookUpColumn(int colToFill, int colID, int colFrom, int colTo, object format, object attributes)
        {
            LookUpColumns[colToFill] = new object[] { colID, colFrom, colTo, format, attributes };
        }

        /// <summary>The formatter of a column's values, by column.</summary>
        public System.Collections.Generic.Dictionary<int, object> CustomFormats { get; } = new System.Collections.Generic.Dictionary<int, object>();

        public void SetCustomFormatColumn(int colIndex, object formatter) { CustomFormats[colIndex] = formatter; }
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
