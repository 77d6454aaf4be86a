// Stand-in for ADOX.CatalogClass of the ADOX COM library (no COM here): the tables of the
// database its ADODB connection is open on.
using System.Runtime.InteropServices;

namespace ADOX
{
    [ProgId("ADOX.Catalog")]
    public class CatalogClass
    {
        private ADODB.Connection connection;
        private Tables tables;

        public ADODB.Connection ActiveConnection
        {
            get { return connection; }
            set { connection = value; tables = null; }
        }

        public Tables Tables { get { return tables ?? (tables = new Tables(connection)); } }
    }
}
