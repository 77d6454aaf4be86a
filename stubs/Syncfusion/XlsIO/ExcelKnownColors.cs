// Stand-in for Syncfusion.XlsIO.ExcelKnownColors (Syncfusion XlsIO, not served): palette
// colours of a workbook (those the program names).
namespace Syncfusion.XlsIO
{
    public enum ExcelKnownColors
    {
        None = -1,
        Black = 8,
        White = 9,
        Periwinkle = 24
    }
}
