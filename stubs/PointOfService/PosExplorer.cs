// Stand-in for Microsoft.PointOfService.PosExplorer (POS for .NET): finds the POS devices attached to this machine; none are attached here. The program only
// declares it, so it carries no members yet.
namespace Microsoft.PointOfService
{
    public class PosExplorer
    {
    }
}
