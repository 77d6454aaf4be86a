/*
 * Holds one ledger's interest report: its rows, the ledger name and a total interest. The total is
 * stored as set, not summed from the rows.
 */
using System;

namespace BELMEVEL.Reports.Collection.LedgerInterest
{
	[Serializable]
	public class Data : IData
	{
		#region IData Members
		private IRowCollection mRows;
		public IRowCollection Rows
		{
			get	{ return mRows;}
			set	{ mRows = value; }
		}

		private string mLedgerName;
		public string LedgerName
		{
			get	{ return mLedgerName;}
			set	{ mLedgerName = value; }
		}

		private decimal mTotalInterest;
		public decimal TotalInterest
		{
			get	{ return mTotalInterest; }
			set	{ mTotalInterest = value; }
		}
		#endregion

        /// <summary>
        /// Returns a fixed tag, not the ledger's data.
        /// </summary>
        public override string ToString()
        {
            return "LEDGER_INTEREST";
        }
	}
}
