// Stand-in for Syncfusion.Windows.Forms.Grid.GridModel (Syncfusion Essential Grid is not served):
// holds the cells (row 0 = column headers, column 0 = row headers, cells 1..RowCount x
// 1..ColCount), their styles, sizes, hidden rows/columns and the current cell.
using System;
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModel
    {
        [ThreadStatic] internal static GridModel LastUsed;

        private readonly Dictionary<long, GridStyleInfo> cells = new Dictionary<long, GridStyleInfo>();
        private int rowCount, colCount;
        private int updating;

        public event EventHandler Changed;

        public GridModel()
        {
            Rows = new GridModelRowColOperations(this, true);
            Cols = new GridModelRowColOperations(this, false);
            RowHeights = new GridModelRowColSizes(this, true);
            ColWidths = new GridModelRowColSizes(this, false);
            Options = new GridModelOptions();
            RangeInfoHelper = new GridRangeInfoHelper(this);
            CurrentCell = new GridCurrentCell(this);
            Dimensions = new GridModelDimensions(this);
            LastUsed = this;
        }

        public GridModelRowColOperations Rows { get; private set; }
        public GridModelRowColOperations Cols { get; private set; }
        public GridModelRowColSizes RowHeights { get; private set; }
        public GridModelRowColSizes ColWidths { get; private set; }
        public GridModelOptions Options { get; private set; }
        public GridRangeInfoHelper RangeInfoHelper { get; private set; }
        public GridCurrentCell CurrentCell { get; private set; }
        public GridModelDimensions Dimensions { get; private set; }
        /// <summary>The grid's look and whether columns size themselves to their contents; stored.</summary>
        public Syncfusion.Windows.Forms.GridVisualStyles GridVisualStyles { get; set; }
        public bool AutoSizeColumns { get; set; }
        public int DefaultColWidth { get; set; } = 64;
        public int DefaultRowHeight { get; set; } = 19;

        public int RowCount
        {
            get { LastUsed = this; return rowCount; }
            set { if (value < 0) value = 0; if (value < rowCount) Drop(true, value + 1); rowCount = value; OnChanged(); }
        }

        public int ColCount
        {
            get { LastUsed = this; return colCount; }
            set { if (value < 0) value = 0; if (value < colCount) Drop(false, value + 1); colCount = value; OnChanged(); }
        }

        private static long Key(int r, int c) { return ((long)r << 32) | (uint)c; }

        /// <summary>The style of a cell, created and kept on first use.</summary>
        public GridStyleInfo this[int row, int col]
        {
            get
            {
                LastUsed = this;
                GridStyleInfo s;
                if (!cells.TryGetValue(Key(row, col), out s))
                {
                    s = new GridStyleInfo();
                    s.Owner = this;
                    cells[Key(row, col)] = s;
                }
                return s;
            }
        }

        /// <summary>The cells of a range (from the top left cell of from to the bottom right cell of to);
        /// what is set on its CellProperties goes to every cell of it.</summary>
        public GridModelRange Ranges(GridRangeInfo from, GridRangeInfo to)
        {
            return Ranges(GridRangeInfo.Cells(Math.Min(from.Top, to.Top), Math.Min(from.Left, to.Left), Math.Max(from.Bottom, to.Bottom), Math.Max(from.Right, to.Right)));
        }

        public GridModelRange Ranges(GridRangeInfo range) { return new GridModelRange(this, range); }

        /// <summary>The row of the grid that holds the cell style s (-1 when it is no cell of this grid).</summary>
        internal int RowOf(GridStyleInfo s)
        {
            foreach (KeyValuePair<long, GridStyleInfo> kv in cells) if (ReferenceEquals(kv.Value, s)) return (int)(kv.Key >> 32);
            return -1;
        }

        /// <summary>The style of a cell if it was ever set, else null.</summary>
        public GridStyleInfo Peek(int row, int col)
        {
            GridStyleInfo s;
            return cells.TryGetValue(Key(row, col), out s) ? s : null;
        }

        public void BeginUpdate() { updating++; }
        public void EndUpdate() { if (--updating <= 0) { updating = 0; OnChanged(); } }

        internal void OnChanged() { if (updating == 0 && Changed != null) Changed(this, EventArgs.Empty); }

        private void Drop(bool rows, int from)
        {
            List<long> keys = new List<long>();
            foreach (long k in cells.Keys)
            {
                int r = (int)(k >> 32), c = (int)(uint)k;
                if ((rows ? r : c) >= from) keys.Add(k);
            }
            foreach (long k in keys) cells.Remove(k);
        }

        /// <summary>Moves cells of rows (or columns) at or after 'from' by 'delta', dropping those
        /// that land before 'from'.</summary>
        internal void Shift(bool rows, int from, int delta)
        {
            Dictionary<long, GridStyleInfo> moved = new Dictionary<long, GridStyleInfo>();
            List<long> keys = new List<long>(cells.Keys);
            foreach (long k in keys)
            {
                int r = (int)(k >> 32), c = (int)(uint)k;
                int i = rows ? r : c;
                if (i < from + (delta < 0 ? delta : 0)) continue;
                GridStyleInfo s = cells[k];
                cells.Remove(k);
                if (delta < 0 && i < from) continue;
                int ni = i >= from ? i + delta : i;
                moved[rows ? Key(ni, c) : Key(r, ni)] = s;
            }
            foreach (KeyValuePair<long, GridStyleInfo> kv in moved) cells[kv.Key] = kv.Value;
            (rows ? RowHeights : ColWidths).Shift(from, delta);
        }

        public void ClearCells() { cells.Clear(); OnChanged(); }
    }
}
