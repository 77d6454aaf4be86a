namespace GridExtensions
{
    /// <summary>Print and scroll settings of a report grid (MyGridControl.Appearance); stored.</summary>
    public class GridAppearanceSettings
    {
        public bool AllowPrintRowRange { get; set; }
        public bool AutoScroll { get; set; }
        public bool PrintWithBestFit { get; set; }
    }
}
