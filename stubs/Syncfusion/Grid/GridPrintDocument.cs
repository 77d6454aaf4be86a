// Stand-in for Syncfusion.Windows.Forms.Grid.GridPrintDocument (Syncfusion grid, not served):
// prints the grid's cells as text, MaximumPages... rows per page, header row repeated.
using System.Drawing;
using System.Drawing.Printing;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridPrintDocument : PrintDocument
    {
        private int nextRow;

        public GridPrintDocument(GridControlBase grid, bool printPreview)
        {
            GridControlBase = grid;
            PrintPreview = printPreview;
            PrintOptions = new GridPrintOptions { HeaderRows = 1 };
        }

        public GridControlBase GridControlBase { get; private set; }
        public bool PrintPreview { get; private set; }
        public GridPrintOptions PrintOptions { get; private set; }
        public int CurrentPage { get; set; }
        public int PageNumber { get { return CurrentPage; } }

        /// <summary>Grid rows that fit on a page.</summary>
        public virtual int MaximumPages { get { return 50; } }

        protected override void OnBeginPrint(PrintEventArgs e)
        {
            base.OnBeginPrint(e);
            nextRow = 1;
            CurrentPage = 0;
        }

        /// <summary>
        /// This stub prints only each cell's text, in black and in columns of equal width, with no
        /// borders, colours, cell styles or set column widths, unlike Syncfusion's grid printing,
        /// which draws the grid as it looks.
        /// </summary>
        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            GridControlBase grid = GridControlBase;
            if (grid == null) { e.HasMorePages = false; return; }
            Font font = grid.Font;
            float lineHeight = font.GetHeight(e.Graphics) + 4;
            int cols = grid.ColCount;
            float colWidth = cols > 0 ? e.MarginBounds.Width / (float)cols : e.MarginBounds.Width;
            float y = e.MarginBounds.Top;
            int rowsOnPage = 0;
            for (int r = 0; r < PrintOptions.HeaderRows && r <= grid.RowCount; r++, y += lineHeight)
                for (int c = 1; c <= cols; c++)
                    e.Graphics.DrawString(grid[r, c].Text, font, Brushes.Black, e.MarginBounds.Left + (c - 1) * colWidth, y);
            while (nextRow <= grid.RowCount && y + lineHeight <= e.MarginBounds.Bottom && rowsOnPage < MaximumPages)
            {
                for (int c = 1; c <= cols; c++)
                    e.Graphics.DrawString(grid[nextRow, c].Text, font, Brushes.Black, e.MarginBounds.Left + (c - 1) * colWidth, y);
                y += lineHeight;
                nextRow++;
                rowsOnPage++;
            }
            e.HasMorePages = nextRow <= grid.RowCount;
        }
    }
}
