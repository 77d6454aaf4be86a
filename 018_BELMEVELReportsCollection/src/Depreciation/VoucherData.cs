/*
 * Carries a depreciation voucher's detail rows and its total depreciation as plain stored values.
 * Nothing here adds the rows into the total, so callers must set both.
 */
using System;

namespace BELMEVEL.Reports.Collection.Depreciation{
    [Serializable]
    public class VoucherData:IVoucherData{
        
	private IVoucherDetailRowCollection mVoucherRows;
	public IVoucherDetailRowCollection VoucherRows {
		get { return mVoucherRows; }
		set { mVoucherRows = value; }
	}
	
	private decimal mTotalDepreciation;
	public decimal TotalDepreciation {
		get { return mTotalDepreciation; }
		set { mTotalDepreciation = value; }
	}

        public override string ToString(){
            System.Text.StringBuilder s = new System.Text.StringBuilder();

            return s.ToString();
        }
    }
}
