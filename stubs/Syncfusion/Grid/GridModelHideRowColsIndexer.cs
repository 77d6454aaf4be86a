// Stand-in for Syncfusion.Windows.Forms.Grid.GridModelHideRowColsIndexer (Syncfusion grid, not
// served): Rows.Hidden[i] / Cols.Hidden[i], whether row (column) i is hidden.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModelHideRowColsIndexer
    {
        private readonly GridModelRowColOperations owner;
        internal GridModelHideRowColsIndexer(GridModelRowColOperations owner) { this.owner = owner; }

        public bool this[int index]
        {
            get { return owner.IsHidden(index); }
            set { owner.SetHidden(index, value); }
        }
    }
}
