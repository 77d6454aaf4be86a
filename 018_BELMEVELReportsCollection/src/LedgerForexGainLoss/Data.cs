/*
 * Three serializable types for a ledger's foreign exchange result. Row holds one currency's forex
 * amount, exchange rate, closing balance valued at the transacted and the current rate, and the
 * gain or loss. RowCollection groups such rows. Data ties a ledger name to the rows and an
 * adjusted gain or loss figure. Every value is stored exactly as assigned; none is computed here.
 */
using System;
using System.IO;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.LedgerForexGainLoss
{
	[ Serializable ]
	public class Row
	{
		private decimal mClosingBalanceAtTransactedRate;
		private decimal mClosingBalanceAtCurrentRate;
		/// <summary>
		/// Not derived from the two closing balances below; the code that fills the row supplies
		/// it.
		/// </summary>
		private decimal mForexGainLoss;
		private string mCurrencySymbol;
		private decimal mForexAmount;
		private decimal mExchangeRate;

		public string CurrencySymbol
		{
			get { return mCurrencySymbol; }
			set { mCurrencySymbol = value; }
		}

		public decimal ForexAmount
		{
			get { return mForexAmount; }
			set { mForexAmount = value; }
		}

		public decimal ExchangeRate
		{
			get { return mExchangeRate; }
			set { mExchangeRate = value; }
		}

		public decimal ClosingBalanceAtTransactedRate
		{
			get { return mClosingBalanceAtTransactedRate; }
			set { mClosingBalanceAtTransactedRate = value; }
		}

		public decimal ClosingBalanceAtCurrentRate
		{
			get { return mClosingBalanceAtCurrentRate; }
			set { mClosingBalanceAtCurrentRate = value; }
		}

		public decimal ForexGainLoss
		{
			get { return mForexGainLoss; }
			set { mForexGainLoss = value; }
		}

		public override string ToString()
		{
			return new MemoryStream().ToString();
		}
	}

	[ Serializable ]
	public class RowCollection: MyCollection <Row>
	{
		/// <summary>
		/// Writes the collection at level 0, then each Row at level 1, into one shared builder.
		/// </summary>
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			Utility.Data.ToString(s, 0, this);
			this.ForEach(delegate(Row item) {Utility.Data.ToString(s, 1, item);});
			return s.ToString();

		}
	}

	[ Serializable ]
	public class Data
	{
		private string mLedgerName;
		/// <summary>
		/// Stays null until set, because Data has no constructor that creates it.
		/// </summary>
		private RowCollection mRows;
		/// <summary>
		/// Stored as given; it is not summed from the rows' ForexGainLoss values.
		/// </summary>
		private decimal mForexGainLossAdjusted;

		public RowCollection Rows
		{
			get
			{
				return mRows;
			}
			set
			{
				mRows = value;
			}
		}

		public string LedgerName
		{
			get { return mLedgerName; }
			set { mLedgerName = value; }
		}

		public decimal ForexGainLossAdjusted
		{
			get { return mForexGainLossAdjusted; }
			set { mForexGainLossAdjusted = value; }
		}

		public override string ToString()
		{
			return new MemoryStream().ToString();
		}
	}
}
