// Part of the stand-in for the ADODB COM library: the one setting that says where the database
// stand-in (stubs/SqlServer) listens, and the mapping of ADO/OLE DB connection strings (SQL
// Server providers and Jet/ACE files) to System.Data.SqlClient connection strings for it.
using System;
using System.Configuration;
using System.Data.Common;
using System.Data.SqlClient;
using System.IO;

namespace ADODB
{
    public static class SqlServerSetting
    {
        /// <summary>Environment variable that overrides the appSetting.</summary>
        public const string EnvironmentVariable = "TPP_SQL_SERVER";
        /// <summary>appSettings key of the program's config file.</summary>
        public const string AppSettingKey = "SqlServer";
        /// <summary>The stand-in server's own port setting, used when the address is not set.</summary>
        public const string PortVariable = "SQLSERVER_PORT";

        /// <summary>"host,port" of the database stand-in: TPP_SQL_SERVER, else appSetting SqlServer, else 127.0.0.1 and SQLSERVER_PORT or 14330.</summary>
        public static string DataSource
        {
            get
            {
                string value = Environment.GetEnvironmentVariable(EnvironmentVariable);
                if (string.IsNullOrEmpty(value)) value = ConfigurationManager.AppSettings[AppSettingKey];
                if (!string.IsNullOrEmpty(value)) return value;
                value = Environment.GetEnvironmentVariable(PortVariable);
                return "127.0.0.1," + (string.IsNullOrEmpty(value) ? "14330" : value);
            }
        }

        /// <summary>
        /// Turns an ADO connection string (Provider=SQLOLEDB/SQLNCLI...;Data Source=server;Initial Catalog=db;
        /// User ID=..;Password=..) or a Jet/ACE one (Provider=Microsoft.Jet.OLEDB.4.0;Data Source=x.mdb, or a
        /// bare file path) into a SqlClient string for the stand-in server. The server named in the string is
        /// never used; a Jet file becomes the database named after the file (no folder, no extension).
        /// </summary>
        public static string ToSqlClient(string connectionString, string userId = null, string password = null)
        {
            var result = new SqlConnectionStringBuilder { DataSource = DataSource, UserID = "sa", Password = "" };
            string text = (connectionString ?? "").Trim();
            var source = new DbConnectionStringBuilder();
            if (text.Length > 0 && text.IndexOf('=') < 0) source["Data Source"] = text;
            else source.ConnectionString = text;

            string provider = Get(source, "Provider");
            string dataSource = Get(source, "Data Source", "Server", "Address", "Network Address");
            bool isFile = provider.IndexOf("Jet", StringComparison.OrdinalIgnoreCase) >= 0
                          || provider.IndexOf("ACE", StringComparison.OrdinalIgnoreCase) >= 0
                          || IsDatabaseFile(dataSource);
            string database = isFile ? FileDatabaseName(dataSource) : Get(source, "Initial Catalog", "Database");
            if (database.Length > 0) result.InitialCatalog = database;
            if (!isFile)
            {
                string user = Get(source, "User ID", "UID", "User");
                if (user.Length > 0) { result.UserID = user; result.Password = Get(source, "Password", "PWD"); }
            }
            if (!string.IsNullOrEmpty(userId)) result.UserID = userId;
            if (!string.IsNullOrEmpty(password)) result.Password = password;
            string timeout = Get(source, "Connect Timeout", "Connection Timeout");
            int seconds;
            if (int.TryParse(timeout, out seconds)) result.ConnectTimeout = seconds;
            return result.ConnectionString;
        }

        private static bool IsDatabaseFile(string dataSource)
        {
            string ext = Path.GetExtension((dataSource ?? "").Trim().Trim('"')).ToLowerInvariant();
            return ext == ".mdb" || ext == ".accdb" || ext == ".mde" || ext == ".mdf" || ext == ".belmevel";
        }

        private static string FileDatabaseName(string path)
        {
            string name = (path ?? "").Trim().Trim('"');
            name = name.Substring(Math.Max(name.LastIndexOf('\\'), name.LastIndexOf('/')) + 1);
            int dot = name.LastIndexOf('.');
            return dot > 0 ? name.Substring(0, dot) : name;
        }

        private static string Get(DbConnectionStringBuilder source, params string[] keys)
        {
            object value;
            foreach (string key in keys)
                if (source.TryGetValue(key, out value) && value != null) return value.ToString().Trim().Trim('"');
            return "";
        }
    }
}
