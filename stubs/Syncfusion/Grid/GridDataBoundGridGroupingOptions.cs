// Stand-in for the grouping options of a Syncfusion data-bound grid (Syncfusion grid, not
// served): the grid shows its rows ungrouped, so these only set looks and are just stored.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridGroupingOptions
    {
        public bool AllowGroupExpandCollapse { get; set; }
        public bool AllowNestedGrouping { get; set; }
        public bool AllowNilGrouping { get; set; }
        public GroupExpandState GroupExpandState { get; set; }
        public bool ShowCheckBoxes { get; set; }
        public HelpDisplayMode ShowDropAreaMode { get; set; }
        public bool ShowGroupBoxCaptions { get; set; }
        public bool ShowGroupCounts { get; set; }
        public bool ShowGroupDropArea { get; set; }
        public bool ShowUngroupButton { get; set; }
        public bool ShowUnassignedCaption { get; set; }
    }
}
