// Stand-in for UtilityLibForms.NetworkDrives.ByteOutputNetworkDriveProvider (in-house utility
// library): makes a printer reachable for raw byte output. Here nothing needs mapping: a printer
// given as a port, share or file path is written to directly, so MapDrive succeeds for any
// non-empty printer.
namespace UtilityLibForms.NetworkDrives
{
    public class ByteOutputNetworkDriveProvider
    {
        private string mapped;

        /// <summary>Non-zero when the printer can take output.</summary>
        public int MapDrive(string printer)
        {
            mapped = string.IsNullOrEmpty(printer) ? null : printer;
            return mapped == null ? 0 : 1;
        }

        public void Unmap() { mapped = null; }
    }
}
