// Stand-in for ADOX.Column of the ADOX COM library (no COM here): a column's name, type and size,
// and its properties AutoIncrement (also as ISAUTOINCREMENT), Nullable and "Primary Key".
using System;
using System.Data;

namespace ADOX
{
    public class Column
    {
        internal Column(DataRow info)
        {
            Name = info["ColumnName"].ToString();
            Type = (DataTypeEnum)ADODB.Field.AdoType((System.Type)info["DataType"]);
            DefinedSize = info["ColumnSize"] is int ? (int)info["ColumnSize"] : 0;
            bool identity = Flag(info, "IsIdentity") || Flag(info, "IsAutoIncrement");
            Properties = new Properties();
            Properties.Set("AutoIncrement", identity);
            Properties.Set("ISAUTOINCREMENT", identity);
            Properties.Set("Nullable", Flag(info, "AllowDBNull"));
            Properties.Set("Primary Key", Flag(info, "IsKey"));
        }

        public string Name { get; private set; }
        public DataTypeEnum Type { get; private set; }
        public int DefinedSize { get; private set; }
        public Properties Properties { get; private set; }

        private static bool Flag(DataRow info, string name)
        {
            return info.Table.Columns.Contains(name) && info[name] is bool && (bool)info[name];
        }
    }
}
