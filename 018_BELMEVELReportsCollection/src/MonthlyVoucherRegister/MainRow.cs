/*
 * Extends SubRow with a voucher name and a collection of monthly fund-flow rows for the monthly
 * voucher register; both are stored as assigned, and the collection stays null until set.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    [Serializable]
    public class MainRow : SubRow, IMainRow
    {

        #region Private Members
        private string mVoucherName;
        private IMonthlyFundFlowRowCollection mMonthlyFundFlowRows;
        #endregion

        #region  Properties
        
        public string VoucherName
        {
            get { return mVoucherName; }
            set { mVoucherName = value; }
        }


        public IMonthlyFundFlowRowCollection MonthlyFundFlowRows
        {
            get { return mMonthlyFundFlowRows; }
            set { mMonthlyFundFlowRows = value; }
        }


        #endregion

        /// <summary>
        /// Shows only the voucher name and none of the inherited values.
        /// </summary>
        public override string ToString()
        {
            return "MonthlyVoucherRegisterRow[" + mVoucherName + "]";
        }

    }    

}
