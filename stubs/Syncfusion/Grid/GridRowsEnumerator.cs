// Stand-in for Syncfusion.Windows.Forms.Grid.GridRowsEnumerator (Syncfusion Essential Grid is
// not served): walks a grid's row indexes from a first to a last row.
using System.Collections;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowsEnumerator : IEnumerator
    {
        private readonly int first, last;
        private int current;

        public GridRowsEnumerator(int first, int last) { this.first = first; this.last = last; current = first - 1; }

        public object Current { get { return current; } }
        public bool MoveNext() { return ++current <= last; }
        public void Reset() { current = first - 1; }
    }
}
