// Stand-in for ADOX.Columns of the ADOX COM library (no COM here): a table's columns in order,
// by position or name, from the column metadata of "SELECT * FROM table WHERE 1 = 0".
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace ADOX
{
    public class Columns : IEnumerable
    {
        private readonly List<Column> list = new List<Column>();

        internal Columns(ADODB.Connection connection, string table)
        {
            using (var command = connection.CreateCommand("SELECT * FROM [" + table + "] WHERE 1 = 0"))
            using (var reader = command.ExecuteReader())
            {
                DataTable schema = reader.GetSchemaTable();
                foreach (DataRow info in schema.Rows) list.Add(new Column(info));
            }
        }

        public int Count { get { return list.Count; } }

        public Column this[object Item]
        {
            get
            {
                if (!(Item is string)) return list[Convert.ToInt32(Item)];
                Column column = list.FirstOrDefault(c => string.Equals(c.Name, (string)Item, StringComparison.OrdinalIgnoreCase));
                if (column == null) throw new IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " + Item);
                return column;
            }
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }
}
