// Stand-in for ADODB.ConnectionClass of the ADODB COM library (no COM here): an ADO connection
// over System.Data.SqlClient to the database stand-in (SQL Server and Jet strings alike, see
// SqlServerSetting). ADODB.Connection derives from it, so every connection is also a
// ConnectionClass, as the COM object is.
using System;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[assembly: InternalsVisibleTo("ADOX")]

namespace ADODB
{
    public class ConnectionClass
    {
        private SqlConnection connection;
        private SqlTransaction transaction;

        public string ConnectionString { get; set; } = "";
        public CursorLocationEnum CursorLocation { get; set; } = CursorLocationEnum.adUseServer;
        public ConnectModeEnum Mode { get; set; }
        public int CommandTimeout { get; set; } = 30;

        public int State
        {
            get { return connection != null && connection.State == ConnectionState.Open ? (int)ObjectStateEnum.adStateOpen : (int)ObjectStateEnum.adStateClosed; }
        }

        public void Open(string ConnectionString = "", string UserID = "", string Password = "", int Options = -1)
        {
            if (State != (int)ObjectStateEnum.adStateClosed) throw new InvalidOperationException("Operation is not allowed when the object is open.");
            if (!string.IsNullOrEmpty(ConnectionString)) this.ConnectionString = ConnectionString;
            connection = new SqlConnection(SqlServerSetting.ToSqlClient(this.ConnectionString, UserID, Password));
            connection.Open();
        }

        public void Close()
        {
            if (connection == null) return;
            if (transaction != null) transaction.Dispose();
            transaction = null;
            connection.Dispose();
            connection = null;
        }

        /// <summary>Runs the text; returns its first result set as an open recordset, else a closed one.</summary>
        public Recordset Execute(string CommandText, [Optional] out object RecordsAffected, int Options = -1)
        {
            var rs = new Recordset();
            RecordsAffected = rs.Load(this, CreateCommand(Recordset.CommandTextFor(CommandText, Options)), CommandText);
            return rs;
        }

        public int BeginTrans()
        {
            transaction = Opened().BeginTransaction();
            return 1;
        }

        public void CommitTrans()
        {
            transaction.Commit();
            transaction = null;
        }

        public void RollbackTrans()
        {
            transaction.Rollback();
            transaction = null;
        }

        internal SqlCommand CreateCommand(string text)
        {
            return new SqlCommand(text, Opened(), transaction) { CommandTimeout = CommandTimeout };
        }

        private SqlConnection Opened()
        {
            if (State != (int)ObjectStateEnum.adStateOpen) throw new InvalidOperationException("Operation is not allowed when the object is closed.");
            return connection;
        }
    }
}
