// Stand-in for Syncfusion's GridModel.Dimensions (Syncfusion Essential Grid is not served): the
// area of cells the grid covers.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModelDimensions
    {
        private readonly GridModel model;
        internal GridModelDimensions(GridModel model) { this.model = model; }

        public GridModelDimensions Area { get { return this; } }

        /// <summary>Position of a cell in row-major order, or -1 when it lies outside the grid.</summary>
        public int IndexOf(int row, int col)
        {
            if (row < 0 || col < 0 || row > model.RowCount || col > model.ColCount) return -1;
            return row * (model.ColCount + 1) + col;
        }
    }
}
