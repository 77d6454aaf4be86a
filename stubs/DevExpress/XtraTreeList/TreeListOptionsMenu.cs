// Stand-in for DevExpress.XtraTreeList.TreeListOptionsMenu (DevExpress.XtraTreeList): the column
// menu settings; stored.
namespace DevExpress.XtraTreeList
{
    public class TreeListOptionsMenu
    {
        public bool SortAscending { get; set; }
    }
}
