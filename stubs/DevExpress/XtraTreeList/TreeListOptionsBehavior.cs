// Stand-in for DevExpress.XtraTreeList.TreeListOptionsBehavior (DevExpress.XtraTreeList): stored.
namespace DevExpress.XtraTreeList
{
    public class TreeListOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool AutoSort { get; set; } = true;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public bool AutoFilterRowInplaceEditor { get; set; }
        public bool AllowQuickHideColumns { get; set; } = true;
        public bool PopulateServiceColumns { get; set; }
        public bool ResizeNodes { get; set; } = true;
        public bool AllowAutoFilter { get; set; }
    }
}
