// Stand-in for Syncfusion.XlsIO.ExcelBordersIndex (Syncfusion XlsIO, not served): the edges of a cell.
namespace Syncfusion.XlsIO
{
    public enum ExcelBordersIndex
    {
        EdgeLeft = 7,
        EdgeTop = 8,
        EdgeBottom = 9,
        EdgeRight = 10
    }
}
