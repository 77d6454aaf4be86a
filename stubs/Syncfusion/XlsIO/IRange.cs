// Stand-in for Syncfusion.XlsIO.IRange (Syncfusion XlsIO, not served): a cell or block of
// cells; its indexer takes an address ("A1" or "A1:G13") inside the sheet.
namespace Syncfusion.XlsIO
{
    public interface IRange
    {
        IRange this[string address] { get; }

        string Text { get; set; }

        IStyle CellStyle { get; set; }

        ExcelHAlign HorizontalAlignment { get; set; }

        void AutofitColumns();

        void Select();
    }
}
