// Stand-in for Syncfusion.XlsIO.IBorder (Syncfusion XlsIO, not served): one border line of a style.
namespace Syncfusion.XlsIO
{
    public interface IBorder
    {
        ExcelLineStyle LineStyle { get; set; }

        ExcelKnownColors ColorIndex { get; set; }
    }
}
