// Stand-in for the tri-state setting of Syncfusion grid options (Syncfusion.Grid): on, off
// (Disable) or not set.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridRangeStatus
    {
        None,
        True,
        Disable
    }
}
