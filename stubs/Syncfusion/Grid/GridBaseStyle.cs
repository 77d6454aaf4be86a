// Stand-in for Syncfusion.Windows.Forms.Grid.GridBaseStyle (Syncfusion Essential Grid is not
// served): a named style whose StyleInfo cells can take.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridBaseStyle
    {
        public GridBaseStyle() : this("") { }
        public GridBaseStyle(string name) { Name = name; StyleInfo = new GridStyleInfo(); }
        public string Name { get; set; }
        public GridStyleInfo StyleInfo { get; private set; }
    }
}
