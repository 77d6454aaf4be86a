namespace GridExtensions
{
    /// <summary>Print and scroll settings of a report grid (MyGridControl.Appearance); stored.</summary>
    public class GridAppearanceSettings
    {
        private readonly Syncfusion.Windows.Forms.Grid.GridControlBase grid;

        public GridAppearanceSettings() { }
        public GridAppearanceSettings(Syncfusion.Windows.Forms.Grid.GridControlBase grid) { this.grid = grid; }

        /// <summary>The looks of the grid's cells in range.</summary>
        public GridRangeStyle this[Syncfusion.Windows.Forms.Grid.GridRangeInfo range] { get { return new GridRangeStyle(grid, range); } }

        public bool AllowPrintRowRange { get; set; }
        public bool AutoScroll { get; set; }
        public bool PrintWithBestFit { get; set; }
    }
}
