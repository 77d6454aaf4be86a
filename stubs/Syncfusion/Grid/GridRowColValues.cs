// Part of the stand-in for Syncfusion Essential Grid (not served): a value kept per row (column)
// number, read and set as Rows.IsGroupRow(i) / Rows.GroupLevel(i); unset rows give the default.
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowColValues<T>
    {
        private readonly Dictionary<int, T> values = new Dictionary<int, T>();

        public T this[int index]
        {
            get { T v; return values.TryGetValue(index, out v) ? v : default(T); }
            set { values[index] = value; }
        }
    }
}
