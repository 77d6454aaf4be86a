/*
 * A serializable data holder for one entry in a personal ledger account report. It keeps voucher
 * and duty-take dates, serial and code strings, and three parallel sets of credit, debit and
 * balance amounts: excise duty, cess and miscellaneous. Each property reads and writes its own
 * field with no checks or derivation.
 */
using System;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ExciseMfg.PersonalLedgerAccount {
	[Serializable]
	public class Row {

		#region Members
		/// <summary>
		/// None of these fields has an initializer. Dates start as DateTime.MinValue, strings as
		/// null, No as 0 and the decimals as zero until they are set.
		/// </summary>
		private DateTime mVoucherDate;
		private string mSrNo;
		private string mCethNo;
		private string mDescription;
		private string mEcCode;
		private int mNo;
		private DateTime mDutyTakeDate;
		/// <summary>
		/// Each Cr/Dr/Bal triple is independent, and nothing here computes a Bal from its Cr and
		/// Dr, so the code that fills the row must keep them consistent.
		/// </summary>
		private decimal mCrExciseDuty;
		private decimal mDrExciseDuty;
		private decimal mBalExciseDuty;
		private decimal mCrCess;
		private decimal mDrCess;
		private decimal mBalCess;
		private decimal mCrMisc;
		private decimal mDrMisc;
		private decimal mBalMisc;

        #endregion Members

        #region Properties

		public DateTime VoucherDate {
			get { return mVoucherDate; }
			set { mVoucherDate = value; }
		}
		public string SrNo {
			get { return mSrNo; }
			set { mSrNo = value; }
		}
        public string Description
		{
			get { return mDescription; }
			set { mDescription = value; }
		}
		public int No {
			get { return mNo; }
			set { mNo = value; }
		}
		public DateTime DutyTakeDate {
			get { return mDutyTakeDate; }
			set { mDutyTakeDate = value; }
		}
		public string CethNo {
			get { return mCethNo; }
			set { mCethNo = value; }
		}
		public string EcCode {
			get { return mEcCode; }
			set { mEcCode = value; }
		}
		public decimal CrExciseDuty {
			get { return mCrExciseDuty; }
			set { mCrExciseDuty = value; }
		}
		public decimal DrExciseDuty {
			get { return mDrExciseDuty; }
			set { mDrExciseDuty = value; }
		}
		public decimal BalExciseDuty {
			get { return mBalExciseDuty; }
			set { mBalExciseDuty = value; }
		}
		public decimal CrCess {
			get { return mCrCess; }
			set { mCrCess = value; }
		}
		public decimal DrCess {
			get { return mDrCess; }
			set { mDrCess = value; }
		}
		public decimal BalCess {
			get { return mBalCess; }
			set { mBalCess = value; }
		}
		public decimal CrMisc {
			get { return mCrMisc; }
			set { mCrMisc = value; }
		}
		public decimal DrMisc {
			get { return mDrMisc; }
			set { mDrMisc = value; }
		}
		public decimal BalMisc {
			get { return mBalMisc; }
			set { mBalMisc = value; }
		} 
		#endregion Properties

		#region Methods

		/// <summary>
		/// Returns an empty string whatever the field values are, so any text built by joining
		/// rows' ToString output gets nothing from this type.
		/// </summary>
		public override string ToString() {
			return string.Empty;
		}

		#endregion Methods
    }

}
