namespace GridExtensions
{
    /// <summary>Print and scroll settings of a report grid (MyGridControl.Appearance), and the
    /// look of a data entry grid (DataEntryGrid.Appearance; a screen may assign just a border
    /// appearance); stored.</summary>
    public class GridAppearanceSettings
    {
        public Syncfusion.Windows.Forms.BorderAppearance BorderAppearance { get; set; }

        public static implicit operator GridAppearanceSettings(Syncfusion.Windows.Forms.BorderAppearance value)
        {
            return new GridAppearanceSettings { BorderAppearance = value };
        }
        private readonly Syncfusion.Windows.Forms.Grid.GridControlBase grid;

        public GridAppearanceSettings() { }
        public GridAppearanceSettings(Syncfusion.Windows.Forms.Grid.GridControlBase grid) { this.grid = grid; }

        /// <summary>The looks of the grid's cells in range.</summary>
        public GridRangeStyle this[Syncfusion.Windows.Forms.Grid.GridRangeInfo range] { get { return new GridRangeStyle(grid, range); } }

        public bool AllowPrintRowRange { get; set; }
        public bool AutoScroll { get; set; }
        public bool PrintWithBestFit { get; set; }
        /// <summary>How the cells look (stored).</summary>
        public GridCellLooks CellAppearance { get; } = new GridCellLooks();
        /// <summary>How cell values and row heights are given (stored).</summary>
        public Syncfusion.Styles.AppearanceValueType CellValueType { get; set; }
        public Syncfusion.Windows.Forms.Grid.GridSizeType RowHeightType { get; set; }
    }
}
