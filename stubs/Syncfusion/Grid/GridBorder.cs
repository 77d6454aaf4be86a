// Stand-in for Syncfusion.Windows.Forms.Grid.GridBorder (Syncfusion Essential Grid is not
// served): a cell border line. The grid paints it with Color.
using System.Drawing;

namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridBorderStyle { None, Solid, Dotted, Dashed }

    public class GridBorder
    {
        public GridBorder(GridBorderStyle style) : this(style, Color.Black) { }
        public GridBorder(GridBorderStyle style, Color color) { Style = style; Color = color; }
        /// <summary>A border drawn (visible) or not, in color and style.</summary>
        public GridBorder(bool visible, Color color, GridBorderStyle style) : this(visible ? style : GridBorderStyle.None, color) { }

        public GridBorderStyle Style { get; set; }
        public Color Color { get; set; }
        public Color BackgroundColor { get; set; }
        /// <summary>Stored only (the screens set it).</summary>
        public bool Count { get; set; }
    }
}
