/*
 * Holds one ledger's payment-performance figures: closing balance, total sales, forex gain or
 * loss, day counts and the payment rows behind them. All are stored as set and nothing is derived
 * here, so the code that builds the row must fill in the day counts and totals.
 */
using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance {
    [Serializable]
    public class OtherLedgerDetailsRow:IOtherLedgerDetailsRow {

      private decimal mClosingBalance;
      private decimal mTotalSales;
	private decimal mForexGainLoss;
	private int mDays;
	private int mTotalOverDueDays;
	private int mTotalDays;
	
	/// <summary>
	/// Null until assigned, because no constructor creates it.
	/// </summary>
	private LedgerPaymentRowCollection mRowDetails;

      /// <summary>An amount of the ledger and the currency it is in, for converting to the base currency.</summary>
      public decimal XValue { get; set; }
      /// <summary>
      /// Like the other auto-properties, this starts at zero, so an unset currency ID reads as 0.
      /// </summary>
      public int NewCurrencyID { get; set; }

      public decimal ForexGainLoss 
	{
	  get{return mForexGainLoss;}
	  set{mForexGainLoss=value;}
	}
      public decimal TotalSales 
	{
	  get{return mTotalSales;}
	  set{mTotalSales=value;}
	}

      public decimal ClosingBalance 
	{
	  get{return mClosingBalance;}
	  set{mClosingBalance=value;}
	}

      public int TotalDays 
	{
	  get{return mTotalDays;}
	  set{mTotalDays=value;}
	}

      public int TotalOverDueDays 
	{
	  get{return mTotalOverDueDays;}
	  set{mTotalOverDueDays=value;}
	}

      public int Days 
	{
	  get{return mDays;}
	  set{mDays=value;}
	}

      public LedgerPaymentRowCollection RowDetails
	{
	  get { return mRowDetails; }
	  set { mRowDetails = value; }
	}

      public override string ToString()
	{
	  System.Text.StringBuilder s = new System.Text.StringBuilder();
	  return s.ToString();
	}
      }
}
