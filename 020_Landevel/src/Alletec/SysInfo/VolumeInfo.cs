namespace Alletec.SysInfo
{
    /// <summary>
    /// A local drive (volume), as DriveCombo lists it.
    /// </summary>
    public class VolumeInfo
    {
        public VolumeInfo(string rootPath)
        {
            RootPath = rootPath;
        }

        public string RootPath { get; private set; }

        public override string ToString()
        {
            return RootPath;
        }
    }
}
