// Stand-in for Microsoft.SqlServer.Management.Smo.BackupDeviceList (SMO): the files a backup
// writes or a restore reads.
using System.Collections.Generic;

namespace Microsoft.SqlServer.Management.Smo
{
    public class BackupDeviceList : List<string>
    {
        public void AddDevice(string name, DeviceType deviceType) { Add(name); }
    }
}
