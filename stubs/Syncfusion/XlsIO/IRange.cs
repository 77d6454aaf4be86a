// Stand-in for Syncfusion.XlsIO.IRange (Syncfusion XlsIO, not served): a cell or block of
// cells; its indexer takes an address ("A1" or "A1:G13") inside the sheet.
namespace Syncfusion.XlsIO
{
    public interface IRange
    {
        IRange this[string address] { get; }

        /// <summary>The cell at row and column (from 1) of the sheet.</summary>
        IRange this[int row, int column] { get; }

        /// <summary>The first cell's value as text.</summary>
        string Value { get; set; }

        string Text { get; set; }

        /// <summary>The first cell's value: its text, or null when the cell is empty.</summary>
        object ExtendedValue { get; set; }

        /// <summary>The cell at row and column (from 1) counted from the block's top-left cell.</summary>
        IRange Range(int row, int column);

        IStyle CellStyle { get; set; }

        ExcelHAlign HorizontalAlignment { get; set; }

        void AutofitColumns();

        void Select();
    }
}
