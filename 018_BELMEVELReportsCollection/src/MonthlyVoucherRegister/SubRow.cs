using System;
using System.Collections;
using System.Collections.Generic;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    /// <summary>
    /// A row of the voucher register: its named values in the order added, its child rows, how it
    /// is drawn (bold, colour set) and where it stands (Index, the row's number in the register;
    /// UniqueIndex, the number the grid keeps to find it again).
    /// </summary>
    [Serializable]
    public class SubRow : IEnumerable
    {
        private static int lastUniqueIndex;
        private readonly List<Field> fields = new List<Field>();
        private readonly List<SubRow> rows = new List<SubRow>();

        public SubRow() { UniqueIndex = System.Threading.Interlocked.Increment(ref lastUniqueIndex); }

        public bool Bold { get; set; }
        public int ColorSet { get; set; }
        public int Index { get; set; }
        public int UniqueIndex { get; private set; }

        /// <summary>The value named name; a new empty one is added when there is none.</summary>
        public Field this[string name]
        {
            get
            {
                foreach (Field f in fields) if (f.Name == name) return f;
                return Add(name, null);
            }
        }

        /// <summary>Adds a value; a Field given as value gives its own value.</summary>
        public Field Add(string name, object value)
        {
            Field f = value as Field;
            Field added = new Field(name, f != null ? f.Value : value);
            fields.Add(added);
            return added;
        }

        /// <summary>Adds an empty child row and returns it.</summary>
        public SubRow Add()
        {
            SubRow row = new SubRow { Bold = Bold, ColorSet = ColorSet, Index = Index };
            rows.Add(row);
            return row;
        }

        /// <summary>Finds the row numbered uniqueIndex among the children (at any depth).</summary>
        public bool GetRowFromUniqueIndex(int uniqueIndex, ref SubRow row)
        {
            foreach (SubRow r in rows)
            {
                if (r.UniqueIndex == uniqueIndex) { row = r; return true; }
                if (r.GetRowFromUniqueIndex(uniqueIndex, ref row)) return true;
            }
            return false;
        }

        /// <summary>Enumerates the child rows.</summary>
        public IEnumerator GetEnumerator() { return rows.GetEnumerator(); }
    }
}
