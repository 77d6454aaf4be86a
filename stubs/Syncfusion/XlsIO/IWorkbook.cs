// Stand-in for Syncfusion.XlsIO.IWorkbook (Syncfusion XlsIO, not served): a workbook with its
// worksheets and named styles; SaveAs writes it as an Excel XML spreadsheet.
namespace Syncfusion.XlsIO
{
    public interface IWorkbook
    {
        IWorksheets Worksheets { get; }

        IStyles Styles { get; }

        void SaveAs(string fileName);
    }
}
