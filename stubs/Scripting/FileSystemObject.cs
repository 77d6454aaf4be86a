// Stand-in for Scripting.FileSystemObject of the Scripting Runtime COM library (no COM here):
// drives, files and text streams through System.IO. A drive letter ("C:") stands for the root
// of this machine's file system.
using System.IO;
using System.Runtime.InteropServices;

namespace Scripting
{
    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        public bool DriveExists(string DriveSpec) { return Directory.Exists(Root(DriveSpec)); }

        public Drive GetDrive(string DriveSpec) { return new Drive(Root(DriveSpec)); }

        public bool FileExists(string FileSpec) { return File.Exists(FileSpec); }

        public TextStream OpenTextFile(string FileName, IOMode IOMode = IOMode.ForReading, bool Create = false, int Format = 0)
        {
            return new TextStream(FileName, IOMode, Create);
        }

        private static string Root(string driveSpec)
        {
            string spec = (driveSpec ?? "").Trim();
            return spec.Length <= 3 && spec.Length >= 2 && spec[1] == ':' ? Path.GetPathRoot(Path.GetFullPath(".")) : spec;
        }
    }
}
