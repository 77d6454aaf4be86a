// Stand-in for a text box column style of the older Syncfusion grid (Syncfusion.Grid; Syncfusion
// Essential Grid is not served): the column's header, width and read-only flag.
namespace Syncfusion.Grid
{
    public class GridTextBoxColumn
    {
        public string HeaderText { get; set; }
        public int Width { get; set; }
        public bool ReadOnly { get; set; }
    }
}
