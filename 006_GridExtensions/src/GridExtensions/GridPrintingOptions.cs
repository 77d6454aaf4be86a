namespace GridExtensions
{
    /// <summary>How a report grid prints (grid lines); stored.</summary>
    public class GridPrintingOptions
    {
        public bool VerticalGridLines { get; set; }
        public bool HorizontalGridLines { get; set; }
    }
}
