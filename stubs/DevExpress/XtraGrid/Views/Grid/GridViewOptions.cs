// Stand-in for the option groups of DevExpress.XtraGrid.Views.Grid.GridView
// (OptionsView/OptionsCustomization/OptionsBehavior/OptionsDetail, DevExpress.XtraGrid):
// GridView applies Editable, AllowColumnResizing and AllowColumnMoving to its grid; the
// others only set looks and are stored.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridViewOptions
    {
        public bool ShowGroupPanel { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ColumnAutoWidth { get; set; }
        public bool AllowFilter { get; set; }
        public bool AllowGroup { get; set; }
        public bool AllowColumnResizing { get; set; }
        public bool AllowColumnMoving { get; set; }
        public bool Editable { get; set; }
        public bool EnableMasterViewMode { get; set; }

        public GridViewOptions()
        {
            Editable = true;
            AllowColumnResizing = true;
            AllowColumnMoving = true;
        }
    }
}
