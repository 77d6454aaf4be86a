// Stand-in for Microsoft.SqlServer.Management.Smo.Restore (SMO): RESTORE DATABASE from the
// device file, moving files as RelocateFiles says; the backup's file list from RESTORE
// FILELISTONLY (the database stand-in keeps no logical files and lists none).
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;

namespace Microsoft.SqlServer.Management.Smo
{
    public class Restore : BackupRestoreBase
    {
        public Restore() { RelocateFiles = new List<RelocateFile>(); }

        public RestoreActionType Action { get; set; }
        public bool ReplaceDatabase { get; set; }
        public List<RelocateFile> RelocateFiles { get; private set; }

        /// <summary>The files the backup holds: LogicalName, PhysicalName and Type (D data, L log).</summary>
        public DataTable ReadFileList(Server srv)
        {
            var table = new DataTable();
            using (var cn = new SqlConnection(srv.ConnectionContext.ConnectionString))
            using (var cmd = new SqlCommand("RESTORE FILELISTONLY FROM DISK = @file", cn))
            {
                cmd.Parameters.AddWithValue("@file", Devices[0]);
                new SqlDataAdapter(cmd).Fill(table);
            }
            return table;
        }

        public void SqlRestore(Server srv)
        {
            var parameters = new List<SqlParameter> { new SqlParameter("@file", Devices[0]) };
            var sql = new StringBuilder("RESTORE DATABASE [" + Database.Replace("]", "]]") + "] FROM DISK = @file");
            var options = new List<string>();
            if (ReplaceDatabase) options.Add("REPLACE");
            for (int i = 0; i < RelocateFiles.Count; i++)
            {
                options.Add("MOVE @l" + i + " TO @p" + i);
                parameters.Add(new SqlParameter("@l" + i, RelocateFiles[i].LogicalFileName));
                parameters.Add(new SqlParameter("@p" + i, RelocateFiles[i].PhysicalFileName));
            }
            if (options.Count > 0) sql.Append(" WITH ").Append(string.Join(", ", options));
            srv.Execute(sql.ToString(), parameters.ToArray());
            OnPercentComplete(100);
        }
    }
}
