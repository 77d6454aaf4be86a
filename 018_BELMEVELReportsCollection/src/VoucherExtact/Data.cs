/*
 * A serializable result for a voucher extract: a row collection behind the IRowCollection
 * interface plus debit and credit totals, with ToString as its only logic.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.VoucherExtact
{
    [Serializable]
    public class Data : IData
    {
        #region member variables

        private IRowCollection mRows;
        /// <summary>
        /// Both totals default to zero and are only stored, not summed from Rows. ToString prints
        /// the debit total before the credit total.
        /// </summary>
        private decimal mDrTotal;
        private decimal mCrTotal;

        #endregion member variables

        #region properties

        public IRowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }

        public decimal CrTotal
        {
            get { return mCrTotal; }
            set { mCrTotal = value; }
        }

        public decimal DrTotal
        {
            get { return mDrTotal; }
            set { mDrTotal = value; }
        }

        #endregion properties

        public override string ToString()
        {
            StringBuilder s;
            s = new StringBuilder();

            s.Append("Data { ");
            s.Append("Rows=" + mRows + ", ");
            s.Append("DrTotal=" + mDrTotal + ", ");
            s.Append("CrTotal=" + mCrTotal);
            s.Append(" }");

            return s.ToString();
        }
    }
}
