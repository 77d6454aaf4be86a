// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridColumnDescriptor (Syncfusion Essential
// Grid is not served): a column's field, header, width and input limits. Kept in the grid's
// namespace, where its one caller (a plain grid dialog) looks for it.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridColumnDescriptor
    {
        public GridColumnDescriptor(string mappingName) { MappingName = mappingName; }
        public string MappingName { get; set; }
        public string HeaderText { get; set; }
        public GridStyleInfo HeaderStyle { get; } = new GridStyleInfo();
        public int MaxLength { get; set; }
        public bool ReadOnly { get; set; }
        public int Width { get; set; }
        public string ToolTipText { get; set; }
    }
}
