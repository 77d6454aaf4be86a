/*
 * Collects IRow items together with two decimal totals, VatAmount and AssessableValue. The totals
 * are only stored here; nothing in this class sums them from the rows.
 */
using System;
using System.Text;
using DRADEREL;

namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
{
    [Serializable]
    public class RowCollection: MyCollection<IRow>, IRowCollection
    {
        private decimal mVatAmount;
        private decimal mAssessableValue;

        public decimal VatAmount
        {
            get
            {
                return mVatAmount;
            }
            set
            {
                mVatAmount = value;
            }
        }

        public decimal AssessableValue
        {
            get
            {
                return mAssessableValue;
            }
            set
            {
                mAssessableValue = value;
            }
        }

        #region ToString
        /// <summary>
        /// Only the rows are written. VatAmount and AssessableValue are left out of the string, and
        /// an empty collection yields an empty string.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);

            foreach (IRow item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
        #endregion
    }
}
