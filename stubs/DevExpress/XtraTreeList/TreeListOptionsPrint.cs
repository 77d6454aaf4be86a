// Stand-in for DevExpress.XtraTreeList.TreeListOptionsPrint (DevExpress.XtraTreeList): stored.
namespace DevExpress.XtraTreeList
{
    public class TreeListOptionsPrint
    {
        public bool PrintTreeButtons { get; set; } = true;
        public bool AllowSelectedRows { get; set; }
        public bool AllowMultiColumn { get; set; }
    }
}
