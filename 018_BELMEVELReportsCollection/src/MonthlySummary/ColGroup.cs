/*
 * Holds one column group's amounts in a monthly summary: debit, credit, closing and net
 * transaction amounts with their percentages, keyed by ColumnID. Value is another name for
 * Closing, so reading or writing either one touches the same stored amount.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    [Serializable]
    public class ColGroup : IColGroup
    {
        string mColumnID;
        decimal mAmountDr;
        decimal mAmountCr;
        decimal mClosing;
        decimal mNetTransAmount;
        decimal mDrPercent;
        decimal mCrPecent;
        decimal mNetPecent;
        /// <summary>
        /// Identifies which column this group belongs to; it stays null until set.
        /// </summary>
        public string ColumnID { get; set; }
        public decimal NetTransAmount { get; set; }
        public decimal Closing { get; set; }
        public decimal AmountCr { get; set; }
        public decimal AmountDr { get; set; }
        public decimal NetPecent { get; set; }
        public decimal CrPecent { get; set; }
        public decimal DrPercent { get; set; }

        public override string ToString()
        {
            return base.ToString();
        }
    
        /// <summary>The group's figure: its closing amount.</summary>
        public decimal Value { get { return Closing; } set { Closing = value; } }
        /// <summary>Whether the group shows its percentage.</summary>
        public bool ShowPercent { get; set; }
    }
}
