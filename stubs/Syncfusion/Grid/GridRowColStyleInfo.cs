// Part of the stand-in for Syncfusion Essential Grid (not served): the style of a whole row
// (column), Rows[i].StyleInfo; a colour set here is given to every cell of it.
using System.Drawing;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowColStyleInfo
    {
        private readonly GridModel model;
        private readonly bool row;
        private readonly int index;

        internal GridRowColStyleInfo(GridModel model, bool row, int index) { this.model = model; this.row = row; this.index = index; }

        public Color TextColor
        {
            get { return Cell(0).TextColor; }
            set { for (int i = 0; i <= (row ? model.ColCount : model.RowCount); i++) Cell(i).TextColor = value; }
        }

        private GridStyleInfo Cell(int i) { return row ? model[index, i] : model[i, index]; }
    }
}
