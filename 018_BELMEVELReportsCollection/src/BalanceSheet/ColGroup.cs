using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// One balance sheet column cell keyed by ColumnID and ID; the decimals all start at zero, so
    /// an unset figure is indistinguishable from a real zero.
    /// </summary>
    [Serializable]
    public class ColGroup : IColGroup
    {
        #region member variables

        private string mColumnID;
        private string mID;
        private decimal mAmount;
        private decimal mPercentage;
        private decimal mOpBal;
        private decimal mClBal;
        private decimal mWcInc;

        #endregion member variables

        #region properties

        /// <summary>
        /// ColumnID and ID are strings, so lookups against them are case-sensitive under ordinary
        /// string comparison.
        /// </summary>
        public string ColumnID
        {
            get { return mColumnID; }
            set { mColumnID = value; }
        }
        public string ID
        {
            get { return mID; }
            set { mID = value; }
        }
        public decimal Percentage
        {
            get { return mPercentage; }
            set { mPercentage = value; }
        }
        /// <summary>The group's figure (the same value as Amount).</summary>
        public decimal Value { get { return Amount; } set { Amount = value; } }

        public decimal Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }
        public decimal WcInc
        {
            get { return mWcInc; }
            set { mWcInc = value; }
        }
        public decimal ClBal
        {
            get { return mClBal; }
            set { mClBal = value; }
        }
        public decimal OpBal
        {
            get { return mOpBal; }
            set { mOpBal = value; }
        }

        #endregion properties

        /// <summary>
        /// Represents the string representation of the current instance
        /// </summary>
        public override string ToString()
        {
            StringBuilder s;
            s = new StringBuilder();
            s.Append("ColGroup { ");

            s.Append("ColumnID=" + mColumnID + ", ");
            s.Append("ID=" + mID + ", ");
            s.Append("Amount=" + mAmount + ", ");
            s.Append("Percentage=" + mPercentage + ", ");
            s.Append("OpBal=" + mOpBal + ", ");
            s.Append("ClBal=" + mClBal + ", ");
            s.Append("WcInc=" + mWcInc);

            s.Append(" }");

            return s.ToString();
        }
    
        /// <summary>Whether the group shows its percentage / budget.</summary>
        public bool ShowPercent { get; set; }
        public bool ShowBudget { get; set; }
    }
}
