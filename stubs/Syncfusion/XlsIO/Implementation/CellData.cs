// Stand-in helper of the Syncfusion.XlsIO stand-in (Syncfusion XlsIO, not served): the text
// and own format of one cell.
namespace Syncfusion.XlsIO.Implementation
{
    internal class CellData
    {
        public string Text;
        public CellStyle Style;
    }
}
