/*
 * One line of a quantity register: a description, remarks and eight decimal quantities running
 * from opening through received, total, used, excisable, other and wasted to closing. Every value
 * is stored independently through a plain property, so the class enforces no arithmetic between
 * them.
 */
using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.ExciseMfg.FormRTV
{
	[ Serializable ]
	public class Row
	{
		private string mDescription;
		private string mRemarks;
		private decimal mOpQty;
		private decimal mReceivedQty;
		/// <summary>
		/// Set directly, not worked out from OpQty plus ReceivedQty; the code that fills the row
		/// must keep it consistent.
		/// </summary>
		private decimal mTotalQty;
		private decimal mUsedQty;
		private decimal mExcisableQty;
		private decimal mOtherQty;
		private decimal mWastedQty;
		/// <summary>
		/// Also stored, not derived: nothing here subtracts the used, excisable, other or wasted
		/// quantities from TotalQty.
		/// </summary>
		private decimal mClosingQty;

		public string Description
		{
			get { return mDescription; }
			set { mDescription = value; }
		}

		public decimal OpQty
		{
			get { return mOpQty; }
			set { mOpQty = value; }
		}

		public decimal ReceivedQty
		{
			get { return mReceivedQty; }
			set { mReceivedQty = value; }
		}

		public decimal TotalQty
		{
			get { return mTotalQty; }
			set { mTotalQty = value; }
		}

		public decimal UsedQty
		{
			get { return mUsedQty; }
			set { mUsedQty = value; }
		}

		public decimal ExcisableQty
		{
			get { return mExcisableQty; }
			set { mExcisableQty = value; }
		}

		public decimal OtherQty
		{
			get { return mOtherQty; }
			set { mOtherQty = value; }
		}

		public decimal WastedQty
		{
			get { return mWastedQty; }
			set { mWastedQty = value; }
		}

		public decimal ClosingQty
		{
			get { return mClosingQty; }
			set { mClosingQty = value; }
		}

		public string Remarks
		{
			get { return mRemarks; }
			set { mRemarks = value; }
		}
	}
}
