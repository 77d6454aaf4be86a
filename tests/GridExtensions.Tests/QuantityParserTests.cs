/*
 * Tests QuantityParser.Validate against a small unit table, once with a known unit and once with
 * an unknown unit and with plain text.
 */
using System.Data;
using System.Globalization;
using System.Threading;
using GridExtensions;
using Xunit;

namespace GridExtensions.Tests
{
    public class QuantityParserTests
    {
        private static DataTable Units()
        {
            DataTable dt = new DataTable();
            dt.Columns.Add("symbolFrom", typeof(string));
            dt.Columns.Add("rate", typeof(decimal));
            dt.Columns.Add("symbol", typeof(string));
            dt.Columns.Add("scale", typeof(int));
            dt.Rows.Add("box", 12m, "Nos", 1);
            dt.Rows.Add("nos", 1m, "Nos", 0);
            return dt;
        }

        [Fact]
        public void ConvertsQuantityToBaseUnit()
        {
            // Invariant culture makes the dot in "2.5" parse as the decimal separator.
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture;
            QuantityParser p = new QuantityParser();
            // "Box." matches symbolFrom box despite the capital B and the trailing dot.
            // Multiplying 2.5 by its rate of 12 gives 30 in the base unit Nos.
            Assert.True(p.Validate("2.5 Box.", Units()));
            Assert.Equal(30m, p.baseQuantity);
            Assert.Equal("Nos", p.symbol);
            Assert.Equal("2.50", p.FormattedQuantity);
        }

        [Fact]
        public void RejectsUnknownUnitAndText()
        {
            QuantityParser p = new QuantityParser();
            Assert.False(p.Validate("3 Crates", Units()));
            Assert.False(p.Validate("abc", Units()));
        }
    }
}
