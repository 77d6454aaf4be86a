// Stand-in for ADODB.Fields of the ADODB COM library (no COM here): the columns of a recordset,
// by position or (case-insensitive) name; Append defines the columns of an in-memory recordset.
using System;
using System.Collections;
using System.Data;
using System.Linq;

namespace ADODB
{
    public class Fields : IEnumerable
    {
        private readonly Recordset recordset;

        internal Fields(Recordset recordset) { this.recordset = recordset; }

        public int Count { get { return recordset.Table.Columns.Count; } }

        public Field this[object Index]
        {
            get
            {
                DataColumnCollection columns = recordset.Table.Columns;
                if (!(Index is string)) return new Field(recordset, columns[Convert.ToInt32(Index)]);
                DataColumn column = columns.Cast<DataColumn>().FirstOrDefault(c => string.Equals(c.Caption, (string)Index, StringComparison.OrdinalIgnoreCase));
                if (column == null) throw new IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " + Index);
                return new Field(recordset, column);
            }
        }

        /// <summary>
        /// Attrib and FieldValue are ignored in this stub. In ADO, Attrib sets the new field's
        /// attributes, such as whether it may hold Null.
        /// </summary>
        public void Append(string Name, DataTypeEnum Type, int DefinedSize = 0, int Attrib = -1, object FieldValue = null)
        {
            DataColumn column = recordset.AddColumn(Name, Field.ClrType(Type));
            column.ExtendedProperties["size"] = DefinedSize;
        }

        public IEnumerator GetEnumerator()
        {
            return recordset.Table.Columns.Cast<DataColumn>().Select(c => new Field(recordset, c)).GetEnumerator();
        }
    }
}
