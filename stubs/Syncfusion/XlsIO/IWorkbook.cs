// Stand-in for Syncfusion.XlsIO.IWorkbook (Syncfusion XlsIO, not served): named by the Excel report
// engine, which calls none of its members.
namespace Syncfusion.XlsIO
{
    public interface IWorkbook
    {
    }
}
