// Stand-in for Microsoft.SqlServer.Management.Smo.DatabaseCollection (SMO): databases by name.
namespace Microsoft.SqlServer.Management.Smo
{
    public class DatabaseCollection
    {
        private readonly Server parent;

        internal DatabaseCollection(Server parent) { this.parent = parent; }

        /// <summary>
        /// Any name works; SMO gives null.
        /// </summary>
        public Database this[string name] { get { return new Database(parent, name); } }
    }
}
