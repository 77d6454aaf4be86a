/*
 * A serializable data holder for one deposit entry in a TR6 challan report. It holds the deposit
 * date, serial, challan, assessee and bank branch codes, bank name and amount, each exposed
 * through a plain get/set property with no validation.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.TR6Challan {
	[Serializable]
	public class Row {
		#region Members
		private DateTime mDepositDate;
		private string mSrNo;
		private string mChallanNo;
		private string mAssesseeCodeNo;
		private string mBankBranchCodeNo;
		private string mBankName;
		private decimal mDepositAmount;
        
		#endregion Members

        #region Properties

		
		public DateTime DepositDate {
			get { return mDepositDate; }
			set { mDepositDate = value; }
		}
		public string SrNo {
			get { return mSrNo; }
			set { mSrNo = value; }
		}
		/// <summary>
		/// The property is named TR6ChallanNo while its backing field is mChallanNo, so binding or
		/// lookup by property name must use TR6ChallanNo.
		/// </summary>
		public string TR6ChallanNo {
			get { return mChallanNo; }
			set { mChallanNo = value; }
		}
		public string AssesseeCodeNo {
			get { return mAssesseeCodeNo; }
			set { mAssesseeCodeNo = value; }
		}
		public string BankBranchCodeNo {
			get { return mBankBranchCodeNo; }
			set { mBankBranchCodeNo = value; }
		}
		public string BankName {
			get { return mBankName; }
			set { mBankName = value; }
		}
		public decimal DepositAmount {
			get { return mDepositAmount; }
			set { mDepositAmount = value; }
		}
		
		#endregion Properties
	}
}
