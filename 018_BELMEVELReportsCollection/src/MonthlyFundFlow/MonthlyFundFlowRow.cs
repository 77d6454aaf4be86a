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
	
	/// <summary>
	/// Always returns an empty string.
	/// </summary>
	public override string ToString(){
		System.Text.StringBuilder s = new System.Text.StringBuilder();
		return s.ToString();
	}
	
  }
}
