// Stand-in for TableStyle as the grid code names it in Syncfusion.Windows.Forms.Grid (Syncfusion
// Essential Grid is not served): a named set of column styles (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public class TableStyle
    {
        public TableStyle(string mappingName) { MappingName = mappingName; GridColumnStyles = new GridColumnStyleCollection(this); }
        public string MappingName { get; set; }
        public GridColumnStyleCollection GridColumnStyles { get; set; }
    }
}
