// Stand-in for Microsoft.SqlServer.Management.Smo.RelocateFile (SMO): where a restored
// database file goes.
namespace Microsoft.SqlServer.Management.Smo
{
    public class RelocateFile
    {
        public RelocateFile(string logicalFileName, string physicalFileName)
        {
            LogicalFileName = logicalFileName;
            PhysicalFileName = physicalFileName;
        }

        public string LogicalFileName { get; set; }
        public string PhysicalFileName { get; set; }
    }
}
