// Stand-in for Syncfusion.Windows.Forms.Grid.GridModelRowColSizes (Syncfusion Essential Grid is
// not served): row heights or column widths, falling back to the default size.
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModelRowColSizes
    {
        private readonly GridModel model;
        private readonly bool rows;
        private readonly Dictionary<int, int> sizes = new Dictionary<int, int>();

        internal GridModelRowColSizes(GridModel model, bool rows) { this.model = model; this.rows = rows; }

        public int this[int index]
        {
            get { int v; return sizes.TryGetValue(index, out v) ? v : (rows ? model.DefaultRowHeight : model.DefaultColWidth); }
            set { sizes[index] = value < 0 ? 0 : value; model.OnChanged(); }
        }

        public void SetSize(int index, int size) { this[index] = size; }

        /// <summary>Sizes the range's rows or columns to their contents: here they keep the default size.</summary>
        public void ResizeToFit(GridRangeInfo range, GridResizeToFitOptions options) { model.OnChanged(); }
        public void SetRange(int from, int to, int size) { for (int i = from; i <= to; i++) sizes[i] = size; model.OnChanged(); }

        internal void Shift(int from, int delta)
        {
            Dictionary<int, int> n = new Dictionary<int, int>();
            foreach (KeyValuePair<int, int> kv in sizes)
            {
                if (kv.Key < from + (delta < 0 ? delta : 0)) n[kv.Key] = kv.Value;
                else if (kv.Key >= from) n[kv.Key + delta] = kv.Value;
            }
            sizes.Clear();
            foreach (KeyValuePair<int, int> kv in n) sizes[kv.Key] = kv.Value;
        }
    }
}
