/*
 * A serializable container for one service tax payables report: a report name, a window id, a row
 * collection and seven decimal totals for billed, revised and payable tax figures. It only stores
 * values and formats them in ToString; it does no arithmetic. The totals are whatever the caller
 * assigns, independent of the rows held.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ServiceTaxPayables
{
	[ Serializable ]
	public class VoucherData : IVoucherData
	{
        #region member variables
        /// <summary>
        /// Typed as the interface, so any IVoucherRowCollection implementation can be assigned; it
        /// stays null until set.
        /// </summary>
        private IVoucherRowCollection  mVoucherRows;
        /// <summary>
        /// Every total defaults to zero and is only stored. No code here sums the totals from
        /// VoucherRows, so the code that fills this object must set them to match the rows.
        /// </summary>
        private decimal                mTotalAssessableBillvalue;
        private decimal                mTotalServiceTax;
        private decimal                mTotalCess;
        private decimal				   mTotalAssessableRevisedvalue;
        private decimal				   mTotalServiceTaxPayable;
        private decimal				   mTotalCessPayable;
        private decimal				   mTotalOfTotalpayable;
        private string				   mReportName;
        private string				   mWindowID;
        #endregion member variables

        #region properties
        public IVoucherRowCollection VoucherRows
        {
            get{ return mVoucherRows;}
            set{ mVoucherRows = value;}
        }


        public decimal TotalOfTotalpayable
        {
            get{ return mTotalOfTotalpayable;}
            set{ mTotalOfTotalpayable = value;}
        }


        public decimal TotalCessPayable
        {
            get{ return mTotalCessPayable;}
            set{ mTotalCessPayable = value;}
        }


        public decimal TotalServiceTaxPayable
        {
            get{ return mTotalServiceTaxPayable;}
            set{ mTotalServiceTaxPayable = value;}
        }


        public decimal TotalAssessableRevisedvalue
        {
            get{ return mTotalAssessableRevisedvalue;}
            set{ mTotalAssessableRevisedvalue = value;}
        }


        public decimal TotalCess
        {
            get{ return mTotalCess;}
            set{ mTotalCess = value;}
        }


        public decimal TotalServiceTax
        {
            get{ return mTotalServiceTax;}
            set{ mTotalServiceTax = value;}
        }


        public decimal TotalAssessableBillvalue
        {
            get{ return mTotalAssessableBillvalue;}
            set{ mTotalAssessableBillvalue = value;}
        }


        public string WindowID
        {
            get{ return mWindowID;}
            set{ mWindowID = value;}
        }


        public string ReportName
        {
            get{ return mReportName;}
            set{ mReportName = value;}
        }

		public override string ToString()
		{
            StringBuilder s;
            s = new StringBuilder();

		    // Identifiers and the row collection come first, then the totals in the reverse of
		    // their field order, so payable figures print before the bill-side ones. A null
		    // collection or name prints as nothing after its "=".
		    s.Append("VoucherData { ");
            s.Append("WindowID="                 + mWindowID + ", ");
            s.Append("ReportName="               + mReportName + ", ");
            s.Append("VoucherRows="              + mVoucherRows + ", ");
			s.Append("TotalOfTotalpayable="      + mTotalOfTotalpayable + ", ");
			s.Append("TotalCessPayable="         + mTotalCessPayable + ", ");
			s.Append("TotalServiceTaxPayable="   + mTotalServiceTaxPayable + ", ");
			s.Append("TotalAssessableRevisedvalue=" + mTotalAssessableRevisedvalue + ", ");
			s.Append("TotalCess="                + mTotalCess + ", ");
			s.Append("TotalServiceTax="          + mTotalServiceTax + ", ");
			s.Append("TotalAssessableBillvalue=" + mTotalAssessableBillvalue);
			s.Append(" }");

            return s.ToString();
		}
        #endregion properties
    }
}
