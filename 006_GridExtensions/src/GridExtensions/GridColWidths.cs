namespace GridExtensions
{
    /// <summary>Column widths by column, as BaseGrid.ColWidth(col) reads and writes them.</summary>
    public class GridColWidths
    {
        private readonly BaseGrid grid;
        internal GridColWidths(BaseGrid grid) { this.grid = grid; }

        public int this[int colIndex]
        {
            get { return grid.Model.ColWidths[colIndex]; }
            // A data entry grid whose widths are given in cells (ColItemWidth.WidthType) takes them as characters of its font.
            set { DataEntryGrid d = grid as DataEntryGrid; grid.Model.ColWidths[colIndex] = d != null && d.ColItemWidth.WidthType == Syncfusion.Drawing.MeasureType.Cells ? value * System.Windows.Forms.TextRenderer.MeasureText("0000000000", grid.Font).Width / 10 : value; }
        }
    }
}
