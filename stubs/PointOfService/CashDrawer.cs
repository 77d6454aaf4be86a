// Stand-in for Microsoft.PointOfService.CashDrawer (POS for .NET): a cash drawer device. The program only
// declares it, so it carries no members yet.
namespace Microsoft.PointOfService
{
    public class CashDrawer
    {
    }
}
