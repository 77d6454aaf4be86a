// Stand-in for DevExpress.XtraTreeList.TreeListOptionsCustomization (DevExpress.XtraTreeList):
// what the user may customize; stored.
namespace DevExpress.XtraTreeList
{
    public class TreeListOptionsCustomization
    {
        public bool AllowColumns { get; set; }
    }
}
