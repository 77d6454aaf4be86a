// Stand-in for Microsoft.SqlServer.Management.Smo.Backup (SMO): BACKUP DATABASE to the device
// files.
using System.Data.SqlClient;

namespace Microsoft.SqlServer.Management.Smo
{
    public class Backup : BackupRestoreBase
    {
        public BackupActionType Action { get; set; }

        public void SqlBackup(Server srv)
        {
            srv.Execute("BACKUP DATABASE [" + Database.Replace("]", "]]") + "] TO DISK = @file WITH INIT",
                new SqlParameter("@file", Devices[0]));
            OnPercentComplete(100);
        }
    }
}
