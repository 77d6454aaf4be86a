// Stand-in for Syncfusion.XlsIO.IBorders (Syncfusion XlsIO, not served): the borders of a style, by edge.
namespace Syncfusion.XlsIO
{
    public interface IBorders
    {
        IBorder this[ExcelBordersIndex index] { get; }
    }
}
