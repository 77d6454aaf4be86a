// Stand-in for ADOX.Keys of the ADOX COM library (no COM here): adds and drops a table's primary,
// foreign and unique keys with ALTER TABLE on the database stand-in.
namespace ADOX
{
    public class Keys
    {
        private readonly ADODB.Connection connection;
        private readonly string table;

        internal Keys(ADODB.Connection connection, string table)
        {
            this.connection = connection;
            this.table = table;
        }

        public void Append(object Item, KeyTypeEnum Type = KeyTypeEnum.adKeyPrimary, object Column = null, string RelatedTable = "", string RelatedColumn = "")
        {
            string key = Type == KeyTypeEnum.adKeyForeign ? "FOREIGN KEY" : Type == KeyTypeEnum.adKeyUnique ? "UNIQUE" : "PRIMARY KEY";
            string sql = "ALTER TABLE [" + table + "] ADD CONSTRAINT [" + Item + "] " + key + " ([" + Column + "])";
            if (Type == KeyTypeEnum.adKeyForeign) sql += " REFERENCES [" + RelatedTable + "] ([" + RelatedColumn + "])";
            connection.Execute(sql, out _).Close();
        }

        public void Delete(object Item)
        {
            connection.Execute("ALTER TABLE [" + table + "] DROP CONSTRAINT [" + Item + "]", out _).Close();
        }
    }
}
