using System;
using System.Collections.Generic;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>
    /// Named ranges of a data entry grid (DataEntryGrid.Selections): a report registers each
    /// column caption cell under its caption and works out totals over cell ranges.
    /// </summary>
    public class GridSelections
    {
        private readonly BaseGrid grid;
        private readonly Dictionary<string, GridRangeInfo> ranges = new Dictionary<string, GridRangeInfo>(StringComparer.OrdinalIgnoreCase);

        internal GridSelections(BaseGrid grid) { this.grid = grid; }

        /// <summary>Registers the cells (top, left)-(bottom, right) under name; a name given
        /// again is moved.</summary>
        public void Add(string name, int top, int left, int bottom, int right)
        {
            ranges[name] = GridRangeInfo.Cells(top, left, bottom, right);
        }

        /// <summary>The range registered under name, or null.</summary>
        public GridRangeInfo this[string name]
        {
            get { GridRangeInfo r; return ranges.TryGetValue(name, out r) ? r : null; }
        }

        /// <summary>
        /// Works out the summary over the numeric cells (top, left)-(bottom, right) of the grid;
        /// cells that hold no number are skipped. name is the selection the total belongs to.
        /// </summary>
        public decimal ComputeHeader(SummaryType type, string name, int top, int left, int bottom, int right)
        {
            decimal sum = 0, min = 0, max = 0;
            int count = 0;
            for (int r = top; r <= bottom; r++)
                for (int c = left; c <= right; c++)
                {
                    decimal v;
                    if (!decimal.TryParse(grid[r, c].Text, out v)) continue;
                    if (count == 0 || v < min) min = v;
                    if (count == 0 || v > max) max = v;
                    sum += v;
                    count++;
                }
            switch (type)
            {
                case SummaryType.Count: return count;
                case SummaryType.Average: return count == 0 ? 0 : sum / count;
                case SummaryType.Minimum: return min;
                case SummaryType.Maximum: return max;
                default: return sum;
            }
        }
    }
}
