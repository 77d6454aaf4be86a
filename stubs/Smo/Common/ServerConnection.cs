// Stand-in for Microsoft.SqlServer.Management.Common.ServerConnection (SMO): the server and
// login a Server talks to.
using System.Data.SqlClient;

namespace Microsoft.SqlServer.Management.Common
{
    public class ServerConnection
    {
        public ServerConnection(string serverInstance)
        {
            ServerInstance = serverInstance;
            LoginSecure = true;
        }

        public ServerConnection(string serverInstance, string userName, string password)
        {
            ServerInstance = serverInstance;
            Login = userName;
            Password = password;
        }

        public string ServerInstance { get; private set; }
        public string Login { get; private set; }
        public string Password { get; private set; }
        public bool LoginSecure { get; private set; }

        /// <summary>
        /// Unlike SMO, which keeps a SqlConnection here, only a string is built; each Server call
        /// opens its own.
        /// </summary>
        public string ConnectionString
        {
            get
            {
                var b = new SqlConnectionStringBuilder { DataSource = ServerInstance, InitialCatalog = "master" };
                if (LoginSecure) b.IntegratedSecurity = true;
                else { b.UserID = Login ?? ""; b.Password = Password ?? ""; }
                return b.ConnectionString;
            }
        }
    }
}
