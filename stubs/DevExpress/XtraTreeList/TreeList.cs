// Stand-in for DevExpress.XtraTreeList.TreeList (DevExpress.XtraTreeList): a tree over data
// rows linked by KeyFieldName/ParentFieldName, shown as a TreeView.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraTreeList
{
    public class TreeList : TreeView, ISupportInitialize
    {
        public string KeyFieldName { get; set; }
        public string ParentFieldName { get; set; }
        public object SelectImageList { get; set; }
        public TreeListAppearance Appearance { get; } = new TreeListAppearance();
        public TreeListOptionsBehavior OptionsBehavior { get; } = new TreeListOptionsBehavior();
        public TreeListOptionsPrint OptionsPrint { get; } = new TreeListOptionsPrint();
        public TreeListOptionsView OptionsView { get; } = new TreeListOptionsView(null);

        public TreeList() { OptionsView = new TreeListOptionsView(this); }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
