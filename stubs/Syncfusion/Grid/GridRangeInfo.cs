// Stand-in for Syncfusion.Windows.Forms.Grid.GridRangeInfo (Syncfusion Essential Grid is not
// served): a cell, row, column or table range with the called factories and queries.
using System;
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridRangeInfoType { Empty, Cells, Rows, Cols, Table }

    public class GridRangeInfo
    {
        public GridRangeInfoType RangeType { get; private set; }
        public int Top { get; private set; }
        public int Left { get; private set; }
        public int Bottom { get; private set; }
        public int Right { get; private set; }
        /// <summary>What the range was built from (the range itself here).</summary>
        public object Object { get { return this; } }

        public GridRangeInfo() { RangeType = GridRangeInfoType.Empty; }

        private GridRangeInfo(GridRangeInfoType type, int top, int left, int bottom, int right)
        {
            RangeType = type;
            Top = Math.Min(top, bottom); Bottom = Math.Max(top, bottom);
            Left = Math.Min(left, right); Right = Math.Max(left, right);
        }

        public static GridRangeInfo Cell(int row, int col) { return new GridRangeInfo(GridRangeInfoType.Cells, row, col, row, col); }
        public static GridRangeInfo Cells(int top, int left, int bottom, int right) { return new GridRangeInfo(GridRangeInfoType.Cells, top, left, bottom, right); }
        public static GridRangeInfo CellsClippedToActualRange(int top, int left, int bottom, int right) { return Cells(top, left, bottom, right); }
        public static GridRangeInfo Row(int row) { return Rows(row, row); }
        public static GridRangeInfo Row(int top, int bottom) { return Rows(top, bottom); }
        public static GridRangeInfo Rows(int top, int bottom) { return new GridRangeInfo(GridRangeInfoType.Rows, top, 0, bottom, 0); }
        public static GridRangeInfo Col(int col) { return Cols(col, col); }
        public static GridRangeInfo Col(int left, int right) { return Cols(left, right); }
        public static GridRangeInfo Cols(int left, int right) { return new GridRangeInfo(GridRangeInfoType.Cols, 0, left, 0, right); }
        public static GridRangeInfo Table() { return new GridRangeInfo(GridRangeInfoType.Table, 0, 0, 0, 0); }

        public bool IsEmpty { get { return RangeType == GridRangeInfoType.Empty; } }
        public bool IsTable { get { return RangeType == GridRangeInfoType.Table; } }
        public bool IsRows { get { return RangeType == GridRangeInfoType.Rows; } }
        public bool IsCols { get { return RangeType == GridRangeInfoType.Cols; } }
        public bool IsCells { get { return RangeType == GridRangeInfoType.Cells; } }
        public bool IsActiveRows { get { return IsRows; } }
        public bool IsActiveTableRow { get { return false; } }
        public bool IsActiveTableCol { get { return false; } }
        public bool IsCoveringHeaderCols(int headerCount) { return Left <= headerCount; }
        public bool IsCoveringHeaderRows(int headerCount) { return Top <= headerCount; }

        /// <summary>Rows and columns of whole-row/column/table ranges reach to the bounds of
        /// the grid the range is resolved against.</summary>
        public GridRangeInfo ExpandRange(int rowCount, int colCount)
        {
            switch (RangeType)
            {
                case GridRangeInfoType.Rows: return Cells(Top, 0, Bottom, colCount);
                case GridRangeInfoType.Cols: return Cells(0, Left, rowCount, Right);
                case GridRangeInfoType.Table: return Cells(0, 0, rowCount, colCount);
                default: return this;
            }
        }

        /// <summary>
        /// In this stub, a whole-row, whole-column or table range is sized against the grid last
        /// touched on this thread (GridModel.LastUsed), unlike Syncfusion, where a range holds no
        /// link to a grid and ExpandRange is given the bounds. For example, with that grid at 10
        /// rows and 4 columns, Rows(2, 3).ColCount expands to Cells(2, 0, 3, 4) and gives 5, but
        /// with no grid made yet it gives 1.
        /// </summary>
        private GridRangeInfo Resolved()
        {
            GridModel m = GridModel.LastUsed;
            return m == null ? this : ExpandRange(m.RowCount, m.ColCount);
        }

        public int RowCount { get { return IsEmpty ? 0 : Resolved().Bottom - Resolved().Top + 1; } }
        public int ColCount { get { return IsEmpty ? 0 : Resolved().Right - Resolved().Left + 1; } }

        public IEnumerable<int> GetRows()
        {
            if (IsEmpty) yield break;
            GridRangeInfo r = Resolved();
            for (int i = r.Top; i <= r.Bottom; i++) yield return i;
        }

        public IEnumerable<int> GetCols()
        {
            if (IsEmpty) yield break;
            GridRangeInfo r = Resolved();
            for (int i = r.Left; i <= r.Right; i++) yield return i;
        }

        public bool Contains(int row, int col)
        {
            if (IsEmpty) return false;
            GridRangeInfo r = Resolved();
            return row >= r.Top && row <= r.Bottom && col >= r.Left && col <= r.Right;
        }

        public override string ToString() { return RangeType + "(" + Top + "," + Left + "," + Bottom + "," + Right + ")"; }
    }
}
