// Stand-in for Syncfusion.XlsIO.Implementation.RangeImpl (Syncfusion XlsIO, not served): a block
// of cells of a worksheet. Setting Text or CellStyle sets every cell of the block (a style is
// copied into each cell); reading gives the first cell's.
using System;

namespace Syncfusion.XlsIO.Implementation
{
    /// <summary>
    /// Holds a sheet and the block's corner rows and columns, counted from 1; every read or write
    /// goes through the sheet's Cell, which creates any cell that does not yet exist.
    /// </summary>
    public class RangeImpl : IRange
    {
        private readonly WorksheetImpl sheet;
        private readonly int row1, col1, row2, col2;

        internal RangeImpl(WorksheetImpl sheet, int row1, int col1, int row2, int col2)
        {
            this.sheet = sheet;
            this.row1 = row1;
            this.col1 = col1;
            this.row2 = row2;
            this.col2 = col2;
        }

        public IRange this[string address]
        {
            get
            {
                string[] parts = address.Split(':');
                int r1, c1, r2, c2;
                Parse(parts[0], out r1, out c1);
                if (parts.Length > 1) Parse(parts[1], out r2, out c2);
                else { r2 = r1; c2 = c1; }
                return new RangeImpl(sheet, r1, c1, r2, c2);
            }
        }

        public IRange this[int row, int column]
        {
            get { return new RangeImpl(sheet, row, column, row, column); }
        }

        public string Value
        {
            get { return Text; }
            set { Text = value; }
        }

        public string Text
        {
            get { return sheet.Cell(row1, col1).Text; }
            set { ForEach(c => c.Text = value); }
        }

        public object ExtendedValue
        {
            get { string t = sheet.Cell(row1, col1).Text; return string.IsNullOrEmpty(t) ? null : t; }
            set { Text = value == null ? null : Convert.ToString(value); }
        }

        public IRange Range(int row, int column)
        {
            return new RangeImpl(sheet, row1 + row - 1, col1 + column - 1, row1 + row - 1, col1 + column - 1);
        }

        public IStyle CellStyle
        {
            get
            {
                CellData first = sheet.Cell(row1, col1);
                // Reading CellStyle gives the first cell a style of its own when it has none.
                if (first.Style == null) first.Style = new CellStyle();
                return first.Style;
            }
            set
            {
                CellStyle s = value as CellStyle;
                ForEach(c => c.Style = s == null ? null : s.Clone());
            }
        }

        public ExcelHAlign HorizontalAlignment
        {
            get { return ((CellStyle)CellStyle).HorizontalAlignment; }
            set
            {
                ForEach(c =>
                {
                    if (c.Style == null) c.Style = new CellStyle();
                    c.Style.HorizontalAlignment = value;
                });
            }
        }

        /// <summary>Marks the sheet's columns to fit their contents when the file is opened.</summary>
        public void AutofitColumns()
        {
            sheet.AutoFit = true;
        }

        /// <summary>Selects the block; the stand-in keeps no selection.</summary>
        public void Select()
        {
        }

        private void ForEach(Action<CellData> action)
        {
            for (int r = row1; r <= row2; r++)
                for (int c = col1; c <= col2; c++)
                    action(sheet.Cell(r, c));
        }

        /// <summary>
        /// Letters build a base-26 column, so "AB12" gives column 1*26+2 = 28 and row 12.
        /// </summary>
        private static void Parse(string cell, out int row, out int col)
        {
            col = 0;
            int i = 0;
            cell = cell.Trim().ToUpperInvariant();
            while (i < cell.Length && char.IsLetter(cell[i]))
            {
                col = col * 26 + (cell[i] - 'A' + 1);
                i++;
            }
            row = int.Parse(cell.Substring(i));
        }
    }
}
