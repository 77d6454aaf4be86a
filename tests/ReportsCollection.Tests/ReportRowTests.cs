/*
 * Tests the row types of the reports collection. Monthly summary rows derive their opening and
 * average amounts from their column groups, and stock summary rows hold separate named columns.
 * Several collections build their text through ToString, and an outstanding row is round-tripped
 * through BinaryFormatter to check that its nested voucher data survives.
 */
using System;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using BELMEVEL.Reports.Collection;
using Xunit;
using MSum = BELMEVEL.Reports.Collection.MonthlySummary;
using SS = BELMEVEL.Reports.Collection.StockSummary;
using IMS = BELMEVEL.Reports.Collection.ItemMonthlySummary;
using OS = BELMEVEL.Reports.Collection.OutStanding;
using DB = BELMEVEL.Reports.Collection.DayBook;

namespace ReportsCollection.Tests
{
    public class ReportRowTests
    {
        /// <summary>
        /// Both high dates get the same value and dtlDetbit gets the low one. MinValue in both
        /// marks a group as undated in the opening test.
        /// </summary>
        static MSum.MainRowColGroup Group(DateTime high, DateTime low, decimal dr, decimal cr)
        {
            return new MSum.MainRowColGroup { dthDetbit = high, dthCredit = high, dtlDetbit = low, AmountDrTotal = dr, AmountCrTotal = cr };
        }

        [Fact]
        public void MonthlySummaryOpeningIsDebitLessCreditOfTheUndatedGroups()
        {
            // Only the first group is undated, so the opening is its 100 debit minus its 30
            // credit, which is 70. The June group's 500 and 200 are left out.
            var row = new MSum.MainRow { Cols = new MSum.MainRowColGroupCollection() };
            row.Cols.Add(Group(DateTime.MinValue, DateTime.MinValue, 100m, 30m));
            row.Cols.Add(Group(new DateTime(2026, 6, 3), new DateTime(2026, 6, 1), 500m, 200m));

            Assert.Equal(70m, row.OpeningAmount);
        }

        [Fact]
        public void MonthlySummaryAverageDebitDividesByEveryColumn()
        {
            // Three groups with 100 debit each give a total of 300, and 300 divided by 3 columns
            // is the average of 100.
            var row = new MSum.MainRow { Cols = new MSum.MainRowColGroupCollection() };
            for (int i = 0; i < 3; i++)
                row.Cols.Add(Group(new DateTime(2026, 6, 1), new DateTime(2026, 6, 1), 100m, 0m));

            Assert.Equal(100m, row.AverageDebit);
        }

        [Fact]
        public void StockSummaryRowKeepsEachNamedColumnApart()
        {
            var row = new SS.Row { Cols = new SS.ColGroupCollection() };
            var inward = new SS.Column { Quantity = 5m };
            var closing = new SS.Column { Quantity = 8m };
            row.Inward = inward;
            row.Closing = closing;
            // After Inward is replaced, Closing is still the same object and Outward, never set,
            // is still null, so each named column is held on its own.
            row.Inward = new SS.Column { Quantity = 6m };

            Assert.Equal(6m, row.Inward.Quantity);
            Assert.Same(closing, row.Closing);
            Assert.Null(row.Outward);
        }

        [Fact]
        public void ItemMonthlyColumnGroupsListWithoutTrailingSeparator()
        {
            var cols = new IMS.ColGroupCollection();
            // An empty collection prints the type name with empty brackets. Values are joined by a
            // comma and a space, with none after the last.
            Assert.Equal("ColGroupCollection()", cols.ToString());

            cols.Add(new IMS.ColGroup { OutwardQty = 4m });
            cols.Add(new IMS.ColGroup { OutwardQty = 9m });
            Assert.Equal("ColGroupCollection(4, 9)", cols.ToString());
        }

        [Fact]
        public void TrialBalanceColumnShowsNetOpeningRoundedAwayFromZero()
        {
            // Any remainder past two decimals moves the value away from zero. 150.251 minus 50 is
            // 100.251, which shows as 100.26 rather than 100.25, and 0 minus 100.251 shows as
            // -100.26.
            var col = new BELMEVEL.Reports.Collection.TrialBalance.ColGroup { OpeningDr = 150.251m, OpeningCr = 50m };
            Assert.Equal("100.26", col.ToString());

            col.OpeningDr = 0m;
            col.OpeningCr = 100.251m;
            Assert.Equal("-100.26", col.ToString());
        }

        [Fact]
        public void DayBookLedgersPrintOneLinePerLedger()
        {
            var ledgers = new DB.LedgerRowCollection();
            ledgers.Add(new DB.LedgerRow { LedgerName = "Cash", OpeningBalance = 10m, TotalAmountDr = 5m, TotalAmountCr = 2m });
            ledgers.Add(new DB.LedgerRow { LedgerName = "Bank" });

            // Each ledger line ends with a newline, so splitting two ledgers gives three parts,
            // the last one empty.
            string[] lines = ledgers.ToString().Split('\n');
            Assert.Equal(3, lines.Length);
            Assert.Contains("Cash", lines[0]);
            Assert.Contains("10", lines[0]);
            Assert.Contains("Bank", lines[1]);
            Assert.Equal("", lines[2]);
        }

        [Fact]
        public void SerialNumbersListSerialAndBarCodeWithoutTrailingComma()
        {
            var rows = new BELMEVEL.Reports.Collection.SerialNumberDetails.VoucherRowCollection();
            rows.Add(new BELMEVEL.Reports.Collection.SerialNumberDetails.VoucherRow { SerialNumber = "S1", BarCode = "B1" });
            rows.Add(new BELMEVEL.Reports.Collection.SerialNumberDetails.VoucherRow { SerialNumber = "S2" });

            // Each serial number is followed by its bar code in brackets, which stay empty when no
            // bar code is set. Entries are joined by commas, with none after the last.
            Assert.Equal("S1(B1),S2()", rows.ToString());
        }

        [Fact]
        public void OutstandingRowSurvivesBinaryCloning()
        {
            // The reports clone and merge their data with BinaryFormatter.
            var voucher = new OS.VoucherRow { LedgerName = "Acme" };
            // VoucherDetails needs no assignment because the row already has a list to add to,
            // while QuantityDetails is given an empty collection.
            voucher.VoucherDetails.Add(new OS.VoucherDetail { VoucherNo = "7", Amount = 12.5m, QuantityDetails = new OS.ItemDetailCollection() });
            var row = new OS.OutStandingRow { FinalTotal = 12.5m, VoucherRowDetail = new OS.VoucherRowCollection() };
            row.VoucherRowDetail.Add(voucher);

            var f = new BinaryFormatter();
            var ms = new MemoryStream();
            f.Serialize(ms, row);
            // The stream is rewound after writing; otherwise Deserialize would start reading at
            // its end.
            ms.Position = 0;
            var copy = (OS.OutStandingRow)f.Deserialize(ms);

            // VoucherRowDetail returns object, hence the cast. The detail is reached through both
            // nested collections to show that the whole object graph was copied.
            var detail = ((OS.VoucherRow)copy.VoucherRowDetail[0]).VoucherDetails[0];
            Assert.Equal("7", detail.VoucherNo);
            Assert.Equal(12.5m, detail.Amount);
            Assert.Equal(12.5m, copy.FinalTotal);
        }
    }
}
