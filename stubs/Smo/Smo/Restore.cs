// Stand-in for Microsoft.SqlServer.Management.Smo.Restore (SMO): RESTORE DATABASE from the
// device file, moving files as RelocateFiles says.
using System.Collections.Generic;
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
