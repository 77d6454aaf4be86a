// Stand-in for Syncfusion.Windows.Forms.Grid.GridModelRowColOperations (Syncfusion Essential Grid
// is not served): the rows (or columns) of a grid: count, header/frozen counts, hidden ones,
// removing and inserting. Enumerates the row (column) numbers 1..Count.
using System.Collections;
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridModelRowColOperations : IEnumerable
    {
        private readonly GridModel model;
        private readonly bool rows;
        private readonly HashSet<int> hidden = new HashSet<int>();
        private readonly Dictionary<int, GridRowColInfo> infos = new Dictionary<int, GridRowColInfo>();

        internal GridModelRowColOperations(GridModel model, bool rows) { this.model = model; this.rows = rows; Resizeable = true; }

        public int Count
        {
            get { return rows ? model.RowCount : model.ColCount; }
            set { if (rows) model.RowCount = value; else model.ColCount = value; }
        }
        /// <summary>Sets the sizes (widths or heights) of rows (columns) 0, 1, 2... in order.</summary>
        public int[] Size
        {
            set { if (value == null) return; GridModelRowColSizes s = rows ? model.RowHeights : model.ColWidths; for (int i = 0; i < value.Length; i++) s[i] = value[i]; }
        }
        public int HeaderCount { get; set; }
        public int FrozenCount { get; set; }
        public int FrozenCols { get { return FrozenCount; } set { FrozenCount = value; } }
        /// <summary>Rows (columns) kept hidden at the end; stored only.</summary>
        public int HideCount { get; set; }
        public bool Resizeable { get; set; }

        public GridRowColInfo this[int index]
        {
            get
            {
                GridRowColInfo i;
                if (!infos.TryGetValue(index, out i)) infos[index] = i = new GridRowColInfo(model, rows, index);
                return i;
            }
        }

        public bool IsHidden(int index) { return hidden.Contains(index); }
        /// <summary>Hidden[i]: whether row (column) i is hidden.</summary>
        public GridModelHideRowColsIndexer Hidden { get { return new GridModelHideRowColsIndexer(this); } }
        internal void SetHidden(int index, bool value) { if (value) hidden.Add(index); else hidden.Remove(index); model.OnChanged(); }

        /// <summary>Removes rows (columns) from..to and shifts the later ones up.</summary>
        public void RemoveRange(int from, int to)
        {
            if (to < from) { int t = from; from = to; to = t; }
            if (from > Count) return;
            if (to > Count) to = Count;
            int n = to - from + 1;
            model.Shift(rows, to + 1, -n);
            ShiftInfos(to + 1, -n);
            if (rows) model.RowCount -= n; else model.ColCount -= n;
        }

        /// <summary>Inserts count empty rows (columns) before 'at'.</summary>
        public void InsertRange(int at, int count)
        {
            if (count <= 0) return;
            model.Shift(rows, at, count);
            ShiftInfos(at, count);
            if (rows) model.RowCount += count; else model.ColCount += count;
        }

        private void ShiftInfos(int from, int delta)
        {
            List<int> h = new List<int>(hidden); hidden.Clear();
            foreach (int i in h) { if (i < from + (delta < 0 ? delta : 0)) hidden.Add(i); else if (i >= from) hidden.Add(i + delta); }
            List<GridRowColInfo> l = new List<GridRowColInfo>(infos.Values); infos.Clear();
            foreach (GridRowColInfo i in l)
            {
                if (i.Index >= from) i.Index += delta;
                else if (delta < 0 && i.Index >= from + delta) continue;
                infos[i.Index] = i;
            }
        }

        /// <summary>Appends one empty row (column) at the end.</summary>
        public void Add() { Count = Count + 1; }
        /// <summary>Inserts one empty row (column) before 'at'.</summary>
        public void Insert(int at) { InsertRange(at, 1); }
        /// <summary>Removes count rows (columns) from 'at' on.</summary>
        public void Remove(int at, int count, bool activate) { RemoveRange(at, at + count - 1); }
        public void Remove(int at) { RemoveRange(at, at); }
        /// <summary>Empty rows kept above the captions (stored).</summary>
        public int CaptionHeaderSpaceCount { get; set; }

        public IEnumerator GetEnumerator() { for (int i = 1; i <= Count; i++) yield return i; }
    }
}
