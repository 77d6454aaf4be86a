/*
 * Holds one challan's header values (month, company name, two reference numbers and a total)
 * together with its item rows, as a serializable set of plain properties.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.TR6Challan
{
    [Serializable]
    public class Data
    {
        /// <summary>
        /// Starts null and nothing here creates it, so callers assign ItemRows before reading its
        /// rows.
        /// </summary>
        private RowCollection mItemRows;
        private string mCompanyName;
        private string mPLANo;
        private string mECCNo;
        private decimal mTotal;
        private string mMonth;
        public string Month
        {
            get { return this.mMonth; }
            set { this.mMonth = value; }
        }
        public string CompanyName
        {
            get { return this.mCompanyName; }
            set { this.mCompanyName = value; }
        }
        public string PLANo
        {
            get { return this.mPLANo; }
            set { this.mPLANo = value; }
        }
        public string ECCNo
        {
            get { return this.mECCNo; }
            set { this.mECCNo = value; }
        }
        /// <summary>
        /// Total is stored as given and is not computed from ItemRows, so code that changes the
        /// rows must set it again to keep the two in step.
        /// </summary>
        public decimal Total
        {
            get { return this.mTotal; }
            set { this.mTotal = value; }
        }
        public RowCollection ItemRows
        {
            get { return this.mItemRows; }
            set { this.mItemRows = value; }
        }
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
