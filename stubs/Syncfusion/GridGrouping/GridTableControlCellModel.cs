// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellModel (Syncfusion
// Grouping): a cell model of a grouping grid's table, with the font its cells use.
namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class GridTableControlCellModel : GridCellModelBase
    {
        private readonly GridStyleInfo style = new GridStyleInfo();

        public GridTableControlCellModel(GridModel grid) : base(grid) { }

        public GridFontInfo Font { get { return style.Font; } }
    }
}
