// Stand-in for Scripting.Drive of the Scripting Runtime COM library (no COM here): the free
// space of the file system that holds the drive's root.
using System.IO;

namespace Scripting
{
    public class Drive
    {
        private readonly string root;

        internal Drive(string root) { this.root = root; }

        public object AvailableSpace { get { return (double)new DriveInfo(root).AvailableFreeSpace; } }
    }
}
