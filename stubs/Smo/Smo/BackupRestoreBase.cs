// Stand-in for Microsoft.SqlServer.Management.Smo.BackupRestoreBase (SMO): what Backup and
// Restore share (database, devices, progress).
namespace Microsoft.SqlServer.Management.Smo
{
    public abstract class BackupRestoreBase
    {
        protected BackupRestoreBase() { Devices = new BackupDeviceList(); }

        public string Database { get; set; }
        public BackupDeviceList Devices { get; private set; }
        /// <summary>
        /// Unread, unlike SMO: progress arrives as a single 100 event.
        /// </summary>
        public int PercentCompleteNotification { get; set; }

        public event PercentCompleteEventHandler PercentCompleteEvent;

        protected void OnPercentComplete(int percent)
        {
            PercentCompleteEvent?.Invoke(this, new PercentCompleteEventArgs(percent));
        }
    }
}
