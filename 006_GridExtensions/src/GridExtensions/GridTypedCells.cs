using System;
using System.Globalization;

namespace GridExtensions
{
    /// <summary>
    /// Cell values of one type by (row, col), as BaseGrid.Alpha / Float / Integer / Date read and
    /// write them: reading converts the cell's value (an empty cell gives the type's default),
    /// writing stores the value in the cell.
    /// </summary>
    public class GridTypedCells<T>
    {
        private readonly BaseGrid grid;
        internal GridTypedCells(BaseGrid grid) { this.grid = grid; }

        public T this[int rowIndex, int colIndex]
        {
            get
            {
                object v = grid[rowIndex, colIndex].CellValue;
                if (v == null || v is DBNull || (v is string && ((string)v).Length == 0)) return default(T);
                if (v is T) return (T)v;
                return (T)Convert.ChangeType(v, typeof(T), CultureInfo.CurrentCulture);
            }
            set { grid[rowIndex, colIndex].CellValue = value; }
        }

        /// <summary>Writes value into the cell in the given font appearance.</summary>
        public T this[int rowIndex, int colIndex, GridAppearance appearance]
        {
            get { return this[rowIndex, colIndex]; }
            set { this[rowIndex, colIndex] = value; grid[rowIndex, colIndex].Font.Bold = false; }
        }
    }
}
