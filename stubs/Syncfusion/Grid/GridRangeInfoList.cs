// Stand-in for Syncfusion.Windows.Forms.Grid.GridRangeInfoList (Syncfusion Essential Grid is not
// served): a list of ranges.
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRangeInfoList : List<GridRangeInfo>
    {
        /// <summary>Removes the given range from the list's ranges (whole entries that it covers).</summary>
        public void SubRange(GridRangeInfo range, bool ignoreEmpty)
        {
            RemoveAll(r => r.Top >= range.Top && r.Bottom <= range.Bottom && r.Left >= range.Left && r.Right <= range.Right && r.RangeType == range.RangeType);
        }
    }
}
