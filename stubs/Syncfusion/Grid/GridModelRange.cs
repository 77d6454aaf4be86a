// Stand-in for the range object Syncfusion's GridModel hands out for a block of cells (Syncfusion
// Essential Grid is not served): CellProperties is a style whose looks, once set, go to every
// cell of the range.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModelRange
    {
        private readonly GridModel model;
        private readonly GridRangeInfo range;
        private GridStyleInfo cellProperties;

        internal GridModelRange(GridModel model, GridRangeInfo range) { this.model = model; this.range = range; }

        public GridRangeInfo Range { get { return range; } }

        /// <summary>The looks of the range; each change is merged into the looks of its cells.</summary>
        public GridStyleInfo CellProperties
        {
            get
            {
                if (cellProperties == null)
                {
                    cellProperties = new GridStyleInfo();
                    cellProperties.RangeTarget = Apply;
                }
                return cellProperties;
            }
        }

        private void Apply(GridStyleInfo style)
        {
            for (int r = range.Top; r <= range.Bottom; r++)
                for (int c = range.Left; c <= range.Right; c++)
                    model[r, c].MergeLooks(style);
        }
    }
}
