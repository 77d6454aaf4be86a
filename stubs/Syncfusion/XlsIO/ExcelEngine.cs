// Stand-in for Syncfusion.XlsIO.ExcelEngine (Syncfusion XlsIO, not served): the entry point of
// the spreadsheet engine; Excel gives the application whose workbooks are built in memory and
// saved as Excel XML spreadsheets.
namespace Syncfusion.XlsIO
{
    public class ExcelEngine : System.IDisposable
    {
        private readonly IApplication excel = new Implementation.ApplicationImpl();

        public IApplication Excel
        {
            get { return excel; }
        }

        public void Dispose() { }
    }
}
