/*
 * Holds one pending-sale detail line: the voucher's ID, number, abbreviation and date, plus the
 * item symbol, quantity, rate and the number of decimal places to show. Every value is stored as
 * set, with no checks and nothing computed.
 */
using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.SalePending {
    [Serializable]
    public class DetailRow:IDetailRow {
        private string mAbbr;
        private string mVoucherNo;
        private string mSymbol;
        private string mVouchersId;
        private decimal mQuantity;
        private decimal mRate;
	  private DateTime mVoucherDate;
	  /// <summary>
	  /// Nothing here rounds Quantity or Rate to this count; it is only stored. Its range is not
	  /// checked, so a negative value is kept.
	  /// </summary>
	  private int mDecimalPlaces;

	  public string VouchersId {
	  	get { return mVouchersId; }
	  	set { mVouchersId = value; }
	  }
	  
	  public string Symbol {
	  	get { return mSymbol; }
	  	set { mSymbol = value; }
	  }
	  
	  public string VoucherNo {
	  	get { return mVoucherNo; }
	  	set { mVoucherNo = value; }
	  }
	  
	  public string Abbr {
	  	get { return mAbbr; }
	  	set { mAbbr = value; }
	  }
	  
	  public decimal Rate {
	  	get { return mRate; }
	  	set { mRate = value; }
	  }
	  
	  public decimal Quantity {
	  	get { return mQuantity; }
	  	set { mQuantity = value; }
	  }
	  
	  public DateTime VoucherDate {
	  	get { return mVoucherDate; }
	  	set { mVoucherDate = value; }
	  }
	  
	  public int DecimalPlaces {
	  	get { return mDecimalPlaces; }
	  	set { mDecimalPlaces = value; }
	  }
	  
	  public override string ToString(){
	  	System.Text.StringBuilder s = new System.Text.StringBuilder();
	  	return s.ToString();
	  }
	  
  }
}
