// Stand-in for Syncfusion.Windows.Forms.Grid.GridModelOptions (Syncfusion Essential Grid is not
// served): how Enter moves the current cell.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridDirectionType { None, Down, Left, Up, Right }

    public class GridModelOptions
    {
        public bool EnterKeyToTab { get; set; }
        public GridDirectionType EnterKeyDirection { get; set; } = GridDirectionType.Down;
        public bool WrapCellBehavior { get; set; }
        public bool AllowInsertCols { get; set; } = true;
        public bool AllowDeleteCols { get; set; } = true;
        public bool RangeSelection { get; set; } = true;
        public bool SelectAllToPushTopLeftCorner { get; set; } = true;
    }
}
