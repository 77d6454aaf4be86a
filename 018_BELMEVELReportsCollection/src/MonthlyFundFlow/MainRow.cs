using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.MonthlyFundFlow
{
	/// <summary>
	/// Fund flow summary with its month-by-month rows.
	/// </summary>
	[ Serializable ]
	public class MainRow : IMainRow
	{
		/// <summary>
		/// The totals and averages are stored as supplied. Nothing here derives AverageOpening from
		/// OpeningTotal or the row count. For example, 12 months totalling 1200 would only give 100
		/// if the caller computes it.
		/// </summary>
		private decimal mOpeningTotal;
		private decimal mClosingTotal;
		private decimal mFundFlowTotal;
		private decimal mAverageOpening;
		private decimal mAverageClosing;
		/// <summary>
		/// May be null. ToString then prints only the summary fields.
		/// </summary>
		private IMonthlyFundFlowRowCollection mMonthlyFundFlowRows;
		
		public MainRow ()
		{
		}

		/// <summary>The account code (Cash, Bank ...) the balances belong to.</summary>
		public int FCode { get; set; }
		/// <summary>Opening and closing balances, opening and closing stock value and the change
		/// in stock of the period.</summary>
		public decimal OpeningBalance { get; set; }
		public decimal ClosingBalance { get; set; }
		public decimal OpStockValue { get; set; }
		public decimal ClStockValue { get; set; }
		public decimal StockChange { get; set; }
		/// <summary>The period (week or day) rows of the new fund flow build.</summary>
		public MonthlyFundFlowRowCollection MonthDetails { get; } = new MonthlyFundFlowRowCollection();
		/// <summary>The totals of the whole report (net flow, opening and closing balance).</summary>
		public MonthlyFundFlowRow GrandTotal { get; } = new MonthlyFundFlowRow();

		public decimal OpeningTotal
		{
			get { return mOpeningTotal; }
			set { mOpeningTotal = value; }
		}

		public decimal ClosingTotal
		{
			get { return mClosingTotal; }
			set { mClosingTotal = value; }
		}

		public decimal FundFlowTotal
		{
			get { return mFundFlowTotal; }
			set { mFundFlowTotal = value; }
		}

		public decimal AverageClosing
		{
			get { return mAverageClosing; }
			set { mAverageClosing = value; }
		}

		public decimal AverageOpening
		{
			get { return mAverageOpening; }
			set { mAverageOpening = value; }
		}

		public IMonthlyFundFlowRowCollection MonthlyFundFlowRows
		{
			get
			{
				return mMonthlyFundFlowRows;
			}
			set
			{
				mMonthlyFundFlowRows = value;
			}
		}

		/// <summary>
		/// Diagnostic dump. The first line carries OpeningTotal in place of a name, then the
		/// remaining totals, then each monthly row at level 1.
		/// </summary>
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			
			s.AppendFormat("{0} Data |\tOpeningTotal:\t{1}", new string('-', 8), this.OpeningTotal);
			s.AppendFormat("\n| ClosingTotal:\t{0}", this.ClosingTotal);
			s.AppendFormat("\n| FundFlowTotal:\t{0}", this.FundFlowTotal);
			s.AppendFormat("\n| AverageClosing:\t{0}", this.AverageClosing);
			s.AppendFormat("\n| AverageOpening:\t{0}", this.AverageOpening);
			
			if(this.MonthlyFundFlowRows!=null)
				this.MonthlyFundFlowRows.ForEach(delegate(IMonthlyFundFlowRow item) { Utility.Data.ToString(s, 1, item); });
				
			s.AppendFormat("\n{0} End of Data |", new string('-', 8));
			
			return s.ToString();
		}
	}
}
