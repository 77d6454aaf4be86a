// Stand-in for Syncfusion.XlsIO.ExcelEngine (Syncfusion XlsIO, not served): named by the Excel
// report engine, which calls none of its members.
namespace Syncfusion.XlsIO
{
    public class ExcelEngine : System.IDisposable
    {
        public void Dispose() { }
    }
}
