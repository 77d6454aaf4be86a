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

        /// <summary>The size of rows (columns) from..to; setting it sizes them all.</summary>
        public int this[int from, int to] { get { return this[from]; } set { SetRange(from, to, value); } }

        /// <summary>Fits each column of range (Left..Right) to the widest text of its cells.</summary>
        public void ResizeToFit(GridRangeInfo range)
        {
            for (int c = range.Left; c <= range.Right; c++)
            {
                int w = 0;
                for (int r = 0; r <= model.RowCount; r++)
                    w = System.Math.Max(w, System.Windows.Forms.TextRenderer.MeasureText(model[r, c].Text ?? "", System.Windows.Forms.Control.DefaultFont).Width + 6);
                this[c] = w;
            }
        }

        public void SetSize(int index, int size) { this[index] = size; }
        /// <summary>Gives rows (columns) from..to back their default size.</summary>
        public void ResetBySpan(int from, int to) { for (int i = from; i <= to; i++) sizes.Remove(i); model.OnChanged(); }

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
