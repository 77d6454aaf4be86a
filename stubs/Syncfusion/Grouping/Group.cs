// Stand-in for Syncfusion.Grouping.Group (Syncfusion.Grouping.Base): a group of records in the
// grouping engine; only passed around as a type.
namespace Syncfusion.Grouping
{
    public class Group
    {
    }
}
