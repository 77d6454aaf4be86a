// Stand-in for Syncfusion.Windows.Forms.Grid.GridBordersInfo (Syncfusion Essential Grid is not
// served): the four borders of a cell.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridBordersInfo
    {
        private readonly GridStyleInfo style;
        private GridBorder left, top, right, bottom;
        internal GridBordersInfo(GridStyleInfo style) { this.style = style; }

        public GridBorder Left { get { return left; } set { left = value; style.Changed(); } }
        public GridBorder Top { get { return top; } set { top = value; style.Changed(); } }
        public GridBorder Right { get { return right; } set { right = value; style.Changed(); } }
        public GridBorder Bottom { get { return bottom; } set { bottom = value; style.Changed(); } }
        public GridBorder All { set { left = top = right = bottom = value; style.Changed(); } }
    }
}
