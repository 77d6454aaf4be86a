// Stand-in for ADOX.Table of the ADOX COM library (no COM here): a table's name, its columns
// (read from an empty SELECT of the table) and its keys.
namespace ADOX
{
    public class Table
    {
        private readonly ADODB.Connection connection;
        private Columns columns;

        internal Table(ADODB.Connection connection, string name)
        {
            this.connection = connection;
            Name = name;
            Properties = new Properties();
        }

        public string Name { get; private set; }
        public Columns Columns { get { return columns ?? (columns = new Columns(connection, Name)); } }
        public Keys Keys { get { return new Keys(connection, Name); } }
        public Properties Properties { get; private set; }
    }
}
