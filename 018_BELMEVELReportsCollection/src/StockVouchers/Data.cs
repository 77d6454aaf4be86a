/*
 * Stock voucher report data for one stock item. PendingRow is a single voucher (number, date, id,
 * particulars, quantity) that compares by VoucherDate, so sorting a list of them arranges it by
 * date. MainRow carries the item's name, unit symbol, decimal places, stored totals and a
 * VouchersRows collection that ToString prints. It also keeps Children, whose running closing
 * figures Fill works out from each row's inward and outward amounts. Fill only writes into the
 * rows, and ToString prints VouchersRows but not Children.
 */
using System;
using System.IO;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.StockVouchers
{
	[ Serializable ]
	public class PendingRow : IPendingRow, IComparable
	{
		private string mParticulars;
		private string mVoucherNo;
		private DateTime mVoucherDate;
		private int mVouchersId;
		private decimal mQty;

		public string VoucherNo
		{
			get { return mVoucherNo; }
			set { mVoucherNo = value; }
		}

		public string Particulars
		{
			get { return mParticulars; }
			set { mParticulars = value; }
		}

		public DateTime VoucherDate
		{
			get { return mVoucherDate; }
			set { mVoucherDate = value; }
		}

		public int VouchersId
		{
			get { return mVouchersId; }
			set { mVouchersId = value; }
		}

		public decimal Qty
		{
			get { return mQty; }
			set { mQty = value; }
		}
		
		public PendingRow ()
		{
		}

		public override string ToString()
		{
			return new MemoryStream().ToString();
		}

		/// <summary>
		/// Orders ascending by VoucherDate; equal dates give 0, and since List.Sort is not stable,
		/// vouchers sharing a date may end up in any order.
		/// </summary>
		public int CompareTo(object obj) { 
			// The cast throws InvalidCastException for an object that is not a PendingRow, and a
			// NullReferenceException for null.
			return this.VoucherDate.CompareTo(((PendingRow)obj).VoucherDate);
		} 
	}

	[ Serializable ]
	public class MainRow : IMainRow
	{
		/// <summary>
		/// Null until assigned; ToString checks for null before printing the rows.
		/// </summary>
		private IVouchersRowCollection mVouchersRows;
		private string mSymbol;
		private string mStockItemName;
		private int mDecimalPlaces;
		/// <summary>
		/// These totals are stored as set; Fill does not update them or the qty totals.
		/// </summary>
		private decimal mTotalInwardQty;
		private decimal mTotalInwardAmount;
		private decimal mTotalOutwardAmount;
		private decimal mTotalOutwardQty;
		private decimal mTotalClosingQty;
		private decimal mTotalClosingAmount;
		private decimal mTotalConsumption;

		public IVouchersRowCollection VouchersRows
		{
			get
			{
				return mVouchersRows;
			}
			set
			{
				mVouchersRows = value;
			}
		}

		public string StockItemName
		{
			get { return mStockItemName; }
			set { mStockItemName = value; }
		}

		public string Symbol
		{
			get { return mSymbol; }
			set { mSymbol = value; }
		}

		public int DecimalPlaces
		{
			get { return mDecimalPlaces; }
			set { mDecimalPlaces = value; }
		}

		public decimal TotalInwardQty
		{
			get { return mTotalInwardQty; }
			set { mTotalInwardQty = value; }
		}

		public decimal TotalInwardAmount
		{
			get { return mTotalInwardAmount; }
			set { mTotalInwardAmount = value; }
		}

		public decimal TotalOutwardQty
		{
			get { return mTotalOutwardQty; }
			set { mTotalOutwardQty = value; }
		}

		public decimal TotalOutwardAmount
		{
			get { return mTotalOutwardAmount; }
			set { mTotalOutwardAmount = value; }
		}

		public decimal TotalClosingAmount
		{
			get { return mTotalClosingAmount; }
			set { mTotalClosingAmount = value; }
		}

		public decimal TotalClosingQty
		{
			get { return mTotalClosingQty; }
			set { mTotalClosingQty = value; }
		}

		public decimal TotalConsumption
		{
			get { return mTotalConsumption; }
			set { mTotalConsumption = value; }
		}

		/// <summary>The rows under the stock item, in date order, one grid row each.</summary>
		public MyCollection<VoucherRow> Children { get; } = new MyCollection<VoucherRow>();
		/// <summary>Whether there is an entry before the period; without one, PrevEntryValue is shown on the first row.</summary>
		public bool IsPrevEntryExists { get; set; }
		/// <summary>What the first row shows when there is no earlier entry.</summary>
		public string PrevEntryValue { get; set; } = "Nil";
		/// <summary>The totals of the rows, inward, outward and closing.</summary>
		public StockTotals qty { get; } = new StockTotals();
		/// <summary>The stock item's unit and decimal places.</summary>
		public StockUnit Stock { get; } = new StockUnit();

		/// <summary>
		/// Works out each row's closing balance, running down the rows from the first: closing
		/// quantity and value are the previous row's plus inward less outward, the closing rate their
		/// quotient (0 at zero quantity).
		/// </summary>
		public void Fill()
		{
			// Both accumulators start at zero, so a balance carried in from before the period
			// counts only if it is itself a row in Children; IsPrevEntryExists is not read here.
			// Each call starts over, so calling Fill twice gives the same result. Children must
			// already be complete and in date order.
			decimal closingQty = 0, closingValue = 0;
			foreach (VoucherRow row in Children)
			{
				// Example: a first row with In 10 and value In 100 closes at quantity 10 and value
				// 100. A second row with Out 4 and value Out 40 closes at quantity 6 and value 60,
				// giving rate 10.
				closingQty += row.Qty.In - row.Qty.Out;
				closingValue += row.Value.In - row.Value.Out;
				row.Qty.Closing = closingQty;
				row.Value.Closing = closingValue;
				// Math.Abs keeps the rate positive when quantity or value goes negative: quantity
				// -2 with value 30 gives rate 15. The zero check avoids dividing by zero when the
				// stock nets out.
				row.Rate.Closing = closingQty != 0 ? Math.Abs(closingValue / closingQty) : 0;
			}
		}

		public MainRow()
		{
		}
		
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			
			s.AppendFormat("{0} Data |\tName:\t{1}", new string('-', 8), this.StockItemName);
			s.AppendFormat("\n| TotalClosingAmount:\t{0}", this.TotalClosingAmount);
			s.AppendFormat("\n| TotalClosingQty:\t{0}", this.TotalClosingQty);
			s.AppendFormat("\n| TotalConsumption:\t{0}", this.TotalConsumption);
			s.AppendFormat("\n| DecimalPlaces:\t{0}", this.DecimalPlaces);
			s.AppendFormat("\n| Symbol:\t{0}", this.Symbol);
			s.AppendFormat("\n| TotalInwardAmount:\t{0}", this.TotalInwardAmount);
			s.AppendFormat("\n| TotalInwardQty:\t{0}", this.TotalInwardQty);
			s.AppendFormat("\n| TotalOutwardAmount:\t{0}", this.TotalOutwardAmount);
			s.AppendFormat("\n| TotalOutwardQty:\t{0}", this.TotalOutwardQty);
			
			// With no VouchersRows only the header fields and the end marker are printed.
			if(this.VouchersRows!=null)
				this.VouchersRows.ForEach(delegate(IVouchersRow item) { Utility.Data.ToString(s, 1, item); });
				
			s.AppendFormat("\n{0} End of Data |", new string('-', 8));
			
			return s.ToString();
		}
	}
}
