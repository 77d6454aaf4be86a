// Stand-in for Microsoft.SqlServer.Management.Smo.PercentCompleteEventArgs (SMO).
using System;

namespace Microsoft.SqlServer.Management.Smo
{
    public class PercentCompleteEventArgs : EventArgs
    {
        public PercentCompleteEventArgs(int percent) { Percent = percent; }

        public int Percent { get; private set; }
    }
}
