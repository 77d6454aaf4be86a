// Stand-in for the cells of one grid row as Rows[i].Cells[c] reaches them (Syncfusion Essential
// Grid is not served).
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowCells
    {
        private readonly GridModel model;
        private readonly int row;
        internal GridRowCells(GridModel model, int row) { this.model = model; this.row = row; }

        public GridStyleInfo this[int colIndex] { get { return model[row, colIndex]; } }
        public int Count { get { return model.ColCount; } }

        /// <summary>Empties the row's values.</summary>
        public void Clear() { for (int c = 0; c <= model.ColCount; c++) model[row, c].CellValue = null; }
    }
}
