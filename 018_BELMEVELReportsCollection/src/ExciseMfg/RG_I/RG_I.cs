/*
 * Defines a header row that pairs a date range and identifying strings with quantity, value, duty
 * and cess totals and its detail rows, plus a collection of such headers. The header's decimals
 * are independent stored values: nothing here derives Closing from the movements or the totals
 * from ItemRows. The collection's ToString joins its items' text line by line.
 */
using System;
using System.Text;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.ExciseMfg.RG_I
{
	[Serializable()]
	public class HeaderRow
	{
		#region "Local variables"

		/// <summary>
		/// FromDate and ToDate are not checked against each other, and when unset both read as
		/// DateTime.MinValue.
		/// </summary>
		private DateTime mFromDate ;
		private DateTime mToDate ;
		private string mDescription ;
		private string mName ;
		private string mEccCodeNo ;
		private string mCExRegnNo ;
		private string mCHNo ;
		private decimal mOpening ;
		private decimal mQtyMfg ;
		private decimal mQtyConsumed ;
		private decimal mExportRebate ;
		private decimal mExportBond ;
		private decimal mExportCT ;
		private decimal mGodownTransfer ;
		private decimal mQtyOtherPurpose ;
		private decimal mQtyCaptiveUse ;
		private decimal mQtyLamination ;
		private decimal mClosing ;
		private decimal mTotalValue ;
		private decimal mTotalDuty ;
		private decimal mTotalCess ;
		/// <summary>
		/// ItemRows starts null, so a caller must assign a collection before adding detail rows to
		/// it.
		/// </summary>
		private RowCollection mItemRows ;
		#endregion "Local variables"

		#region "Public Properties"
		public DateTime FromDate
		{
			get { return mFromDate; }
			set { mFromDate = value; }
		}
		public DateTime ToDate
		{
			get { return mToDate; }
			set { mToDate = value; }
		}
		public string Description
		{
			get { return mDescription; }
			set { mDescription = value; }
		}
		public string Name
		{
			get { return mName; }
			set { mName = value; }
		}
		public string EccCodeNo
		{
			get { return mEccCodeNo; }
			set { mEccCodeNo = value; }
		}
		public string CExRegnNo
		{
			get { return mCExRegnNo; }
			set { mCExRegnNo = value; }
		}
		public string CHNo
		{
			get { return mCHNo; }
			set { mCHNo = value; }
		}
		public decimal Opening
		{
			get { return mOpening; }
			set { mOpening = value; }
		}
		public decimal QtyMfg
		{
			get { return mQtyMfg; }
			set { mQtyMfg = value; }
		}
		public decimal QtyConsumed
		{
			get { return mQtyConsumed; }
			set { mQtyConsumed = value; }
		}
		public decimal ExportRebate
		{
			get { return mExportRebate; }
			set { mExportRebate = value; }
		}
		public decimal ExportBond
		{
			get { return mExportBond; }
			set { mExportBond = value; }
		}
		public decimal ExportCT
		{
			get { return mExportCT; }
			set { mExportCT = value; }
		}
		public decimal GodownTransfer
		{
			get { return mGodownTransfer; }
			set { mGodownTransfer = value; }
		}
		public decimal QtyOtherPurpose
		{
			get { return mQtyOtherPurpose; }
			set { mQtyOtherPurpose = value; }
		}
		public decimal QtyCaptiveUse
		{
			get { return mQtyCaptiveUse; }
			set { mQtyCaptiveUse = value; }
		}
		public decimal QtyLamination
		{
			get { return mQtyLamination; }
			set { mQtyLamination = value; }
		}
		public decimal Closing
		{
			get { return mClosing; }
			set { mClosing = value; }
		}
		public decimal TotalValue
		{
			get { return mTotalValue; }
			set { mTotalValue = value; }
		}
		public decimal TotalDuty
		{
			get { return mTotalDuty; }
			set { mTotalDuty = value; }
		}
		public decimal TotalCess
		{
			get { return mTotalCess; }
			set { mTotalCess = value; }
		}
		public RowCollection ItemRows
		{
			get { return mItemRows; }
			set { mItemRows = value; }
		}
		#endregion "Public Properties"
	}

	[Serializable()]
	public class HeaderRowCollection : MyCollection<HeaderRow>
	{
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();

			this.ForEach(delegate(HeaderRow item)
			{
				// HeaderRow does not override ToString, so each entry is the type's full name,
				// "BELMEVEL.Reports.Collection.ExciseMfg.RG_I.HeaderRow"; a null item throws
				// NullReferenceException.
				s.Append(item.ToString());
				s.Append(Environment.NewLine);
			});

			// An empty collection gives "", and a non-empty one ends with a newline after its last
			// item.
			return s.ToString();
		}
	}
}
