// Stand-in for Syncfusion.Windows.Forms.Grid.GridRangeInfoHelper (Syncfusion Essential Grid is
// not served): resolves a range into the list of ranges it stands for.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRangeInfoHelper
    {
        private readonly GridModel model;
        public GridRangeInfoHelper(GridModel model) { this.model = model; }

        public GridRangeInfoList ResolveToRangeInfoList(GridRangeInfo range)
        {
            GridRangeInfoList list = new GridRangeInfoList();
            if (range != null && !range.IsEmpty) list.Add(range.ExpandRange(model.RowCount, model.ColCount));
            return list;
        }

        /// <summary>Ranges of whole rows (none are kept separately here).</summary>
        public GridRangeInfoList GetRowRanges() { return new GridRangeInfoList(); }
        /// <summary>Ranges of whole columns (none are kept separately here).</summary>
        public GridRangeInfoList GetColRanges() { return new GridRangeInfoList(); }
    }
}
