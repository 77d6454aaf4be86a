// Stand-in for Syncfusion.Windows.Forms.Grid.GridBaseStyle (Syncfusion Essential Grid is not
// served): a named style whose StyleInfo cells can take.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridBaseStyle
    {
        public GridBaseStyle() : this("") { }
        public GridBaseStyle(string name) { Name = name; StyleInfo = new GridStyleInfo(); }
        public string Name { get; set; }
        /// <summary>The font of the style's cells.</summary>
        public GridFontInfo Font { get { return StyleInfo.Font; } }
        public GridStyleInfo StyleInfo { get; private set; }
    }
}
