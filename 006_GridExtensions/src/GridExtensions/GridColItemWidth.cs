namespace GridExtensions
{
    /// <summary>The default column width of a data entry grid and the unit it is given in
    /// (DataEntryGrid.ColItemWidth); widths set in cells are characters of the grid's font (GridColWidths).</summary>
    public class GridColItemWidth
    {
        public Syncfusion.Drawing.MeasureType WidthType { get; set; }
        public int Width { get; set; }
    }
}
