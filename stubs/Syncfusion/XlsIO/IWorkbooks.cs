// Stand-in for Syncfusion.XlsIO.IWorkbooks (Syncfusion XlsIO, not served): creates workbooks and opens saved ones.
namespace Syncfusion.XlsIO
{
    public interface IWorkbooks
    {
        IWorkbook Create(int sheetsQuantity);

        /// <summary>Reads a workbook saved as an Excel 2003 XML spreadsheet (what SaveAs writes).</summary>
        IWorkbook Open(string fileName);
    }
}
