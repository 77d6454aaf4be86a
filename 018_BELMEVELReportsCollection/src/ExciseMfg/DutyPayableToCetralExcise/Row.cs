/*
 * Holds one line of duty payable: a voucher date, description, invoice number and amount, each
 * stored as set with no checks.
 */
using System;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableToCetralExcise{
    [Serializable]
    public class Row {
        private DateTime mVoucherDate;
	private string mDescription;
	private string mInvoiceNo1;
	private string mInvoiceNo2;
	/// <summary>
	/// Amount is stored as given, and its sign is not checked here.
	/// </summary>
	private decimal mAmount;

	public DateTime VoucherDate {
		get { return mVoucherDate; }
		set { mVoucherDate = value; }
	}
	
	public string Description {
		get { return mDescription; }
		set { mDescription = value; }
	}
	
	public string InvoiceNo1 {
		get { return mInvoiceNo1; }
		set { mInvoiceNo1 = value; }
	}
	
	public decimal Amount {
		get { return mAmount; }
		set { mAmount = value; }
	}
	
    }
}
