using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>The settings of a report grid the designers reach through MyGridControl.Base.</summary>
    public class GridBaseSettings
    {
        public GridBaseOptions Options { get; } = new GridBaseOptions();
        public GridMergeOptions MergeOptions { get; } = new GridMergeOptions();
        public GridCellMergingMode MergeCellsMode { get; set; }
        public bool MergeCellsAllowRemoveBlocks { get; set; } = true;
    }
}
