/*
 * Holds one line of a duty-payable listing as plain fields: voucher date, invoice number and
 * department, plus excise duty, cess and assessable value as decimals, with no computation or
 * checks.
 */
using System;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport
{
	[Serializable()]
	public class Row 
	{
		#region "Local variables"

		/// <summary>
		/// An unset VoucherDate reads as DateTime.MinValue and the amounts as 0, so a default row
		/// looks like a real zero-value one.
		/// </summary>
		private DateTime mVoucherDate ;
		private string mInvoiceNo ;
		private string mDepartment ;
		private decimal mExciseDuty ;
		private decimal mCess ;
		private decimal mAssessableValue ;
		#endregion "Local variables"

		#region "Public Properties"
		public DateTime VoucherDate
		{
			get { return mVoucherDate; }
			set { mVoucherDate = value; }
		}
		public string InvoiceNo
		{
			get { return mInvoiceNo; }
			set { mInvoiceNo = value; }
		}
		public string Department
		{
			get { return mDepartment; }
			set { mDepartment = value; }
		}
		public decimal ExciseDuty
		{
			get { return mExciseDuty; }
			set { mExciseDuty = value; }
		}
		public decimal Cess
		{
			get { return mCess; }
			set { mCess = value; }
		}
		public decimal AssessableValue
		{
			get { return mAssessableValue; }
			set { mAssessableValue = value; }
		}
		#endregion "Public Properties"
	}
}
