// Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind (DevExpress.XtraGrid):
// whether the find panel may be shown; stored.
namespace DevExpress.XtraGrid.Views.Base
{
    public class ColumnViewOptionsFind
    {
        public bool AllowFindPanel { get; set; } = true;
    }
}
