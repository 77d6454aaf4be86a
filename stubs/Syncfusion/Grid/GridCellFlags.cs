// Stand-in for the per-row/column/cell switches of Syncfusion Essential Grid (not served), such as
// whether a column may be resized: a value for all (read as a bool) and stored values per index
// (flags[col] or flags[row, col]); an index never set has the value for all.
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCellFlags
    {
        private readonly bool all;
        private readonly Dictionary<long, bool> values = new Dictionary<long, bool>();

        public GridCellFlags(bool all) { this.all = all; }

        public bool this[int index] { get { return this[0, index]; } set { this[0, index] = value; } }
        public bool this[int row, int col]
        {
            get { bool v; return values.TryGetValue(((long)row << 32) | (uint)col, out v) ? v : all; }
            set { values[((long)row << 32) | (uint)col] = value; }
        }

        public static implicit operator bool(GridCellFlags flags) { return flags != null && flags.all; }
        public static implicit operator GridCellFlags(bool all) { return new GridCellFlags(all); }
    }
}
