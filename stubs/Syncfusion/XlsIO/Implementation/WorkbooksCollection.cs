// Stand-in for Syncfusion.XlsIO.Implementation.WorkbooksCollection (Syncfusion XlsIO, not
// served): creates in-memory workbooks.
namespace Syncfusion.XlsIO.Implementation
{
    public class WorkbooksCollection : IWorkbooks
    {
        public IWorkbook Create(int sheetsQuantity)
        {
            WorkbookImpl book = new WorkbookImpl();
            for (int i = 1; i <= sheetsQuantity; i++)
                book.Worksheets.Add("Sheet" + i);
            return book;
        }
    }
}
