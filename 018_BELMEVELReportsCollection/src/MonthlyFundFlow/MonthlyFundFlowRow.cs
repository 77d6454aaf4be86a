using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlow {
    /// <summary>
    /// One particulars line of fund flow between RangeMin and RangeMax; nothing here checks that
    /// RangeMin is before RangeMax or that the amounts agree.
    /// </summary>
    [Serializable]
    public class MonthlyFundFlowRow:IMonthlyFundFlowRow {
	private decimal mOpening;
	private decimal mClosing;
      private decimal mFundsFlow;
      private string mParticulars;
	private DateTime mRangeMin;
	private DateTime mRangeMax;
	public decimal FundsFlow {
		get { return mFundsFlow; }
		set { mFundsFlow = value; }
	}
	public decimal Closing {
		get { return mClosing; }
		set { mClosing = value; }
	}
	public decimal Opening {
		get { return mOpening; }
		set {   mOpening = value; }
	}
	
	public string Particulars {
		get { return mParticulars; }
		set { mParticulars = value; }
	}
	
	public DateTime RangeMax {
		get { return mRangeMax; }
		set { mRangeMax = value; }
	}
	
	public DateTime RangeMin {
		get { return mRangeMin; }
		set { mRangeMin = value; }
	}
	
	/// <summary>The period's column key (start_end) and its first and last day.</summary>
	public string ColumnID { get; set; }
	public DateTime StartDate { get; set; }
	public DateTime EndDate { get; set; }
	/// <summary>The rate the period's amounts are converted by, the rate used, and the symbol
	/// of the currency they are shown in.</summary>
	public decimal ApplicableCRate { get; set; } = 1;
	public decimal CrRate { get; set; }
	public string BCSymbol { get; set; }
	/// <summary>The change in stock value over the period.</summary>
	public decimal StockChange { get; set; }
	/// <summary>Net flow, opening and closing balance (the grand total row uses these).</summary>
	public decimal Net { get; set; }
	public decimal OpeningBalance { get; set; }
	public decimal ClosingBalance { get; set; }

	/// <summary>Works out Net once all periods exist: the closing less the opening funds (a
	/// guess from its name and caller).</summary>
	public void CalculateNewNetNew() {
		Net = Closing - Opening;
	}

	/// <summary>
	/// Always returns an empty string.
	/// </summary>
	public override string ToString(){
		System.Text.StringBuilder s = new System.Text.StringBuilder();
		return s.ToString();
	}
	
  }
}
