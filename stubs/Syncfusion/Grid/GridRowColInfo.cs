// Stand-in for the row/column object behind Syncfusion's Rows[i]/Cols[i] (Syncfusion Essential
// Grid is not served): one row or column: hidden state, size, and the header caption.
using System.Collections.Specialized;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowColInfo
    {
        private readonly GridModel model;
        private readonly bool row;

        internal GridRowColInfo(GridModel model, bool row, int index) { this.model = model; this.row = row; Index = index; AllowEdit = true; }

        public int Index { get; internal set; }

        /// <summary>Whether the row (column) is hidden (the same as Hidden).</summary>
        public bool IsHidden { get { return Hidden; } }

        public bool Hidden
        {
            get { return (row ? model.Rows : model.Cols).IsHidden(Index); }
            set { (row ? model.Rows : model.Cols).SetHidden(Index, value); }
        }
        public bool VisibleInGridControl { get { return !Hidden; } set { Hidden = !value; } }
        public bool AllowCollapsing { get; set; }
        /// <summary>True once a cell of the row was edited by the user.</summary>
        public bool CellChanged { get; set; }

        /// <summary>The header cell's text (row 0 of a column, column 0 of a row).</summary>
        public string Caption
        {
            get { return (row ? model[Index, 0] : model[0, Index]).Text; }
            set { (row ? model[Index, 0] : model[0, Index]).Text = value; }
        }
        public string HeaderText { get { return Caption; } set { Caption = value; } }

        public int Width { get { return Size; } set { Size = value; } }
        public int Height { get { return Size; } set { Size = value; } }
        public int Size
        {
            get { return (row ? model.RowHeights : model.ColWidths)[Index]; }
            set { (row ? model.RowHeights : model.ColWidths)[Index] = value; }
        }

        /// <summary>The data column the grid column shows (stored).</summary>
        public string DataMember { get; set; }
        /// <summary>False makes the column's cells read-only.</summary>
        public bool AllowEdit { get; set; }
        /// <summary>The pick list offered in the column.</summary>
        public StringCollection LookUp { get; } = new StringCollection();
        public object Tag { get; set; }
        /// <summary>The cells of this row, by column.</summary>
        public GridRowCells Cells { get { return new GridRowCells(model, Index); } }
    }
}
