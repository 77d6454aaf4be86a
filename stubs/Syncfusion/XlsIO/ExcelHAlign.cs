// Stand-in for Syncfusion.XlsIO.ExcelHAlign (Syncfusion XlsIO, not served): horizontal alignment of cells.
namespace Syncfusion.XlsIO
{
    public enum ExcelHAlign
    {
        HAlignGeneral,
        HAlignLeft,
        HAlignCenter,
        HAlignRight
    }
}
