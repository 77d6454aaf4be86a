// Stand-in for Syncfusion.XlsIO.IWorksheet (Syncfusion XlsIO is not served): a worksheet, as far
// as the grid export names it.
namespace Syncfusion.XlsIO
{
    public interface IWorksheet
    {
        string Name { get; set; }
    }
}
