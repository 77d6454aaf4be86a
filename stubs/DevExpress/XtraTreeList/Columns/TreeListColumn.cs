// Stand-in for DevExpress.XtraTreeList.Columns.TreeListColumn (DevExpress.XtraTreeList): a column
// of a TreeList, named by the data field it shows.
namespace DevExpress.XtraTreeList.Columns
{
    /// <summary>
    /// These settings are only stored: the stub TreeList is a TreeView that draws no columns, so
    /// width, visibility and formats have no effect.
    /// </summary>
    public class TreeListColumn
    {
        public TreeListColumn() { }
        public TreeListColumn(string fieldName) { FieldName = fieldName; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public string Name { get; set; }
        public DevExpress.Utils.FormatInfo Format { get; } = new DevExpress.Utils.FormatInfo();
        public TreeListOptionsColumn OptionsColumn { get; } = new TreeListOptionsColumn();
        public int Width { get; set; } = 75;
        public int VisibleIndex { get; set; }
        public bool Visible { get; set; } = true;
        public bool AllowEdit { get; set; } = true;
        public DevExpress.Data.SummaryItemType SummaryFooter { get; set; }
        public string SummaryFooterStrFormat { get; set; }
    }
}
