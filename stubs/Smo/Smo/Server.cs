// Stand-in for Microsoft.SqlServer.Management.Smo.Server (SMO): runs its statements over
// System.Data.SqlClient.
using System.Data;
using System.Data.SqlClient;
using Microsoft.SqlServer.Management.Common;

namespace Microsoft.SqlServer.Management.Smo
{
    public class Server
    {
        public Server(string name) : this(new ServerConnection(name)) { }

        public Server(ServerConnection connection)
        {
            ConnectionContext = connection;
            Databases = new DatabaseCollection(this);
        }

        public ServerConnection ConnectionContext { get; private set; }

        public string Name { get { return ConnectionContext.ServerInstance; } }

        public DatabaseCollection Databases { get; private set; }

        /// <summary>The sessions using a database: one row per session, column spid.</summary>
        public DataSet GetActiveDBProcesses(string databaseName)
        {
            var ds = new DataSet();
            using (var cn = new SqlConnection(ConnectionContext.ConnectionString))
            using (var cmd = new SqlCommand("SELECT spid FROM master..sysprocesses WHERE dbid = DB_ID(@db)", cn))
            {
                cmd.Parameters.AddWithValue("@db", databaseName);
                new SqlDataAdapter(cmd).Fill(ds);
            }
            return ds;
        }

        public void KillProcess(int processId)
        {
            Execute("KILL " + processId);
        }

        internal void Execute(string sql, params SqlParameter[] parameters)
        {
            // Each statement opens and closes its own connection, so no session state carries over
            // between calls, whereas SMO runs them on its one kept connection.
            using (var cn = new SqlConnection(ConnectionContext.ConnectionString))
            using (var cmd = new SqlCommand(sql, cn))
            {
                cmd.CommandTimeout = 0;
                cmd.Parameters.AddRange(parameters);
                cn.Open();
                cmd.ExecuteNonQuery();
            }
        }
    }
}
