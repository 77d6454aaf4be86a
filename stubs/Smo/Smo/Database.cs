// Stand-in for Microsoft.SqlServer.Management.Smo.Database (SMO): a database on a server.
namespace Microsoft.SqlServer.Management.Smo
{
    public class Database
    {
        internal Database(Server parent, string name)
        {
            Parent = parent;
            Name = name;
        }

        public Server Parent { get; private set; }
        public string Name { get; private set; }
    }
}
