// Stand-in for Microsoft.SqlServer.Management.Smo.DeviceType (SMO).
namespace Microsoft.SqlServer.Management.Smo
{
    public enum DeviceType { LogicalDevice, Tape, File, Pipe, VirtualDevice }
}
