// Stand-in for Syncfusion.XlsIO.IStyle (Syncfusion XlsIO, not served): the format of cells:
// font, borders, fill colour, number format, locking.
namespace Syncfusion.XlsIO
{
    public interface IStyle
    {
        IFont Font { get; }

        IBorders Borders { get; }

        ExcelKnownColors ColorIndex { get; set; }

        string NumberFormat { get; set; }

        bool Locked { get; set; }
    }
}
