// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellRendererBase (Syncfusion Essential Grid is
// not served): shows and edits the current cell; its Control is the grid's editing text box.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    [Serializable]
    public class GridCellRendererBase
    {
        public GridCellRendererBase(GridControlBase grid, GridCellModelBase cellModel) { Grid = grid; Model = cellModel; }

        public GridControlBase Grid { get; private set; }
        public GridCellModelBase Model { get; private set; }
        public bool FireControlEvents { get; set; }
        /// <summary>The editing control (the grid's text box).</summary>
        public virtual Control Control { get { return Grid == null ? null : Grid.EditBox; } }

        /// <summary>Drops the edit and shows the cell's stored value again.</summary>
        public void ResetCurrentCell() { if (Grid != null) Grid.EndEdit(false); }

        /// <summary>Paints a cell of this renderer's type (its formatted text).</summary>
        public virtual void Draw(Graphics g, Rectangle cellRectangle, int rowIndex, int colIndex, GridStyleInfo style)
        {
            OnDraw(g, cellRectangle, rowIndex, colIndex, style);
        }

        /// <summary>Paints the cell's value: its formatted text, left and vertically centred.</summary>
        protected virtual void OnDraw(Graphics g, Rectangle clientRectangle, int rowIndex, int colIndex, GridStyleInfo style)
        {
            Font font = Grid == null ? Control.DefaultFont : Grid.Font;
            System.Windows.Forms.TextRenderer.DrawText(g, style.FormattedText, font, Rectangle.Inflate(clientRectangle, -2, 0), style.TextColor.IsEmpty ? SystemColors.ControlText : style.TextColor,
                TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix | TextFormatFlags.VerticalCenter);
        }

        /// <summary>Checks the text being edited before it is saved; false keeps the cell in edit.</summary>
        protected internal virtual bool OnValidate() { return true; }
    }
}
