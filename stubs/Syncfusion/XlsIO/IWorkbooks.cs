// Stand-in for Syncfusion.XlsIO.IWorkbooks (Syncfusion XlsIO, not served): creates workbooks.
namespace Syncfusion.XlsIO
{
    public interface IWorkbooks
    {
        IWorkbook Create(int sheetsQuantity);
    }
}
