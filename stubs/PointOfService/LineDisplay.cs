// Stand-in for Microsoft.PointOfService.LineDisplay (POS for .NET): a customer line display device. The program only
// declares it, so it carries no members yet.
namespace Microsoft.PointOfService
{
    public class LineDisplay
    {
    }
}
