namespace GridExtensions
{
    /// <summary>The default column width of a data entry grid and the unit it is given in
    /// (DataEntryGrid.ColItemWidth); stored.</summary>
    public class GridColItemWidth
    {
        public Syncfusion.Drawing.MeasureType WidthType { get; set; }
        public int Width { get; set; }
    }
}
