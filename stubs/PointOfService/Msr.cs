// Stand-in for Microsoft.PointOfService.Msr (POS for .NET): a magnetic stripe (card) reader device. The program only
// declares it, so it carries no members yet.
namespace Microsoft.PointOfService
{
    public class Msr
    {
    }
}
