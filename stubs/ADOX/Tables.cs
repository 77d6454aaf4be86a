// Stand-in for ADOX.Tables of the ADOX COM library (no COM here): a catalog's tables. A table
// asked for by name is read when first used; the list (Count, index, For Each) comes from
// INFORMATION_SCHEMA.TABLES.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace ADOX
{
    public class Tables : IEnumerable
    {
        private readonly ADODB.Connection connection;
        private List<Table> list;

        internal Tables(ADODB.Connection connection) { this.connection = connection; }

        public int Count { get { return List.Count; } }

        public Table this[object Item]
        {
            get
            {
                if (!(Item is string)) return List[Convert.ToInt32(Item)];
                return (list ?? new List<Table>()).FirstOrDefault(t => string.Equals(t.Name, (string)Item, StringComparison.OrdinalIgnoreCase))
                       ?? new Table(connection, (string)Item);
            }
        }

        public IEnumerator GetEnumerator() { return List.GetEnumerator(); }

        private List<Table> List
        {
            get
            {
                if (list != null) return list;
                list = new List<Table>();
                var rs = connection.Execute("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_NAME", out _);
                for (; !rs.EOF; rs.MoveNext()) list.Add(new Table(connection, rs.Fields[0].Value.ToString()));
                rs.Close();
                return list;
            }
        }
    }
}
