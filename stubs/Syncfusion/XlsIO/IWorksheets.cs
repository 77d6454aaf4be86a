// Stand-in for Syncfusion.XlsIO.IWorksheets (Syncfusion XlsIO, not served): the worksheets of a
// workbook, by position; Add appends a named one.
namespace Syncfusion.XlsIO
{
    public interface IWorksheets
    {
        IWorksheet this[int index] { get; }

        int Count { get; }

        IWorksheet Add(string sheetName);
    }
}
