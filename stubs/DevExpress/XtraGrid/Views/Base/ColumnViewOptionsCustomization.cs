// Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsCustomization (DevExpress.XtraGrid):
// what the user may change in a view; they are stored.
namespace DevExpress.XtraGrid.Views.Base
{
    public class ColumnViewOptionsCustomization
    {
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowColumnResizing { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool AllowQuickHideColumns { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool AllowRowSizing { get; set; }
    }
}
