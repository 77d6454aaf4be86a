// Stand-in for Syncfusion.Grouping.Engine (Syncfusion Grouping, not served): the grouping
// engine over a data source; only what the program touches.
namespace Syncfusion.Grouping
{
    public class Engine
    {
        public object DataSource { get; set; }
    }
}
