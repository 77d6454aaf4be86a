// Stand-in for Syncfusion.Windows.Forms.Grid.GridCurrentCell (Syncfusion Essential Grid is not
// served): the current cell of a grid, moving it and editing it in place (through the grid's
// text box).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridSetCurrentCellOptions { None = 0, SetFocus = 1, ScrollInView = 2 }

    public class GridCurrentCell
    {
        private readonly GridModel model;
        internal GridControlBase Grid;

        internal GridCurrentCell(GridModel model) { this.model = model; CollapsingState = new CollapsingStateStyleInfo(); }

        public int RowIndex { get; internal set; }
        public int ColIndex { get; internal set; }
        public bool HasCurrentCell { get { return RowIndex > 0 || ColIndex > 0; } }
        public GridRangeInfo Range { get { return GridRangeInfo.Cell(RowIndex, ColIndex); } }
        public GridStyleInfo Info { get { return model[RowIndex, ColIndex]; } }
        /// <summary>The style of the current cell (Info), under the name the report screens use.</summary>
        public GridStyleInfo Parent { get { return Info; } }
        /// <summary>The text of the current cell.</summary>
        public string Text { get { return Info.Text; } }
        public CollapsingStateStyleInfo CollapsingState { get; private set; }
        public bool IsEditing { get { return Grid != null && Grid.IsEditing; } }
        public GridCellRendererBase Renderer { get { return Grid == null ? null : Grid.TextRenderer; } }

        public bool MoveTo(int rowIndex, int colIndex) { return MoveTo(rowIndex, colIndex, GridSetCurrentCellOptions.None); }

        public bool MoveTo(int rowIndex, int colIndex, GridSetCurrentCellOptions options)
        {
            if (Grid != null) return Grid.MoveCurrentCell(rowIndex, colIndex, (options & GridSetCurrentCellOptions.SetFocus) != 0);
            RowIndex = rowIndex; ColIndex = colIndex;
            return true;
        }

        /// <summary>Leaves the grid with no current cell.</summary>
        public void ResetCurrentCell() { MoveTo(-1, -1); }
        public void Activate() { if (Grid != null) Grid.MoveCurrentCell(RowIndex, ColIndex, true); }
        public void StartEdit() { if (Grid != null) Grid.BeginEdit(null); }
        /// <summary>Saves the text being edited into the cell and ends editing.</summary>
        public bool ConfirmChanges() { return Grid == null || Grid.EndEdit(true); }
        public void ConfirmDrawing() { ConfirmChanges(); }
        public void CancelEdit() { if (Grid != null) Grid.EndEdit(false); }
        public void EndEdit() { ConfirmChanges(); }
        public void EnsureVisible() { if (Grid != null) Grid.ScrollCellInView(RowIndex, ColIndex); }
    }
}
