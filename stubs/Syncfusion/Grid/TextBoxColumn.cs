// Stand-in for TextBoxColumn as the grid code names it in Syncfusion.Windows.Forms.Grid (Syncfusion
// Essential Grid is not served): a text column style (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public class TextBoxColumn
    {
        public TextBoxColumn(string mappingName, int width) { MappingName = mappingName; Width = width; }
        public string MappingName { get; set; }
        public int Width { get; set; }
    }
}
