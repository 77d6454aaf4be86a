/*
 * Builds a two-row ledger grid with headings in row 0 and checks both of its exports. TextExport
 * writes a plain-text report headed by the company name, with padded columns separated by bars.
 * SaveExcel writes an XML spreadsheet whose cells are typed String or Number. Both tests write to
 * a temporary file and delete it in finally.
 */
using System.IO;
using GridExtensions;
using Xunit;

namespace GridExtensions.Tests
{
    public class GridExportTests
    {
        private static MyGridControl ReportGrid()
        {
            MyGridControl grid = new MyGridControl();
            grid.RowCount = 2;
            grid.ColCount = 2;
            grid[0, 1].Text = "Ledger";
            grid[0, 2].Text = "Amount";
            grid.SetCellValue(1, 1, "Cash");
            grid.SetCellValue(2, 1, "Bank of India");
            grid[1, 2].CellValue = 150.5m;
            grid[2, 2].CellValue = 20m;
            return grid;
        }

        [Fact]
        public void TextExportWritesHeadingAndCellsInColumns()
        {
            string file = Path.GetTempFileName();
            // CompanyName and the border switch are static and shared by every export, so the
            // finally block restores them for later tests.
            ReportHeader.CompanyName = "Acme Traders";
            Border.EnableBorders(true);
            try
            {
                Assert.True(new TextExport(ReportGrid()).Export(file));
                string[] lines = File.ReadAllLines(file);
                Assert.Contains("Acme Traders", lines[0]);
                int head = System.Array.FindIndex(lines, l => l.StartsWith("Ledger"));
                // Each column is padded to its widest entry. Bank of India has 13 characters, so
                // Ledger gets seven trailing spaces. The numbers are right-aligned in the
                // six-character width of Amount, giving " 150.5" and "    20".
                Assert.Equal("Ledger       |Amount", lines[head]);
                Assert.StartsWith("-----", lines[head + 1]);
                Assert.Equal("Cash         | 150.5", lines[head + 2]);
                Assert.Equal("Bank of India|    20", lines[head + 3]);
            }
            finally
            {
                ReportHeader.CompanyName = "";
                Border.EnableBorders(false);
                File.Delete(file);
            }
        }

        [Fact]
        public void SaveExcelWritesSheetWithTextAndNumbers()
        {
            string file = Path.GetTempFileName();
            try
            {
                Assert.True(ReportGrid().SaveExcel(file, "Ledgers"));
                string xml = File.ReadAllText(file);
                Assert.Contains("ss:Name=\"Ledgers\"", xml);
                Assert.Contains("ss:Type=\"String\">Bank of India</", xml);
                Assert.Contains("ss:Type=\"Number\">150.5</", xml);
            }
            finally
            {
                File.Delete(file);
            }
        }
    }
}
