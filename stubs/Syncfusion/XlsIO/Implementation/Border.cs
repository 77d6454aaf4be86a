// Stand-in for Syncfusion.XlsIO.Implementation.Border (Syncfusion XlsIO, not served): one
// border line of a cell format.
namespace Syncfusion.XlsIO.Implementation
{
    public class Border : IBorder
    {
        public ExcelLineStyle LineStyle { get; set; }

        public ExcelKnownColors ColorIndex { get; set; }
    }
}
