// Stand-in for Syncfusion.XlsIO.ExcelLineStyle (Syncfusion XlsIO, not served): border line styles.
namespace Syncfusion.XlsIO
{
    public enum ExcelLineStyle
    {
        None = 0,
        Thin = 1,
        Medium = 2,
        Thick = 5
    }
}
