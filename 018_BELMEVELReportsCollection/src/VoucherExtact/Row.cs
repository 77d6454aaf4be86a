/*
 * Holds one row with a debit amount, a credit amount, a name, two identifier texts and an optional
 * nested RowCollection. It orders itself against other IRow values so that a collection of rows
 * can be sorted.
 */
using System;

namespace BELMEVEL.Reports.Collection.VoucherExtact
{
    [Serializable]
    public class Row : IRow, IComparable
    {
        private decimal mDrAmount;
        private decimal mCrAmount;
        private string mName;
        private string mID;
        private string mIdentifier;
        /// <summary>
        /// Null until assigned, and nothing here creates the child collection, so callers check it
        /// before walking nested rows.
        /// </summary>
        private RowCollection mRows;

        public decimal CrAmount
        {
            get { return this.mCrAmount; }
            set { this.mCrAmount = value; }
        }
        public decimal DrAmount
        {
            get { return this.mDrAmount; }
            set { this.mDrAmount = value; }
        }
        public RowCollection Rows
        {
            get { return this.mRows; }
            set { this.mRows = value; }
        }
        public string Identifier
        {
            get { return this.mIdentifier; }
            set { this.mIdentifier = value; }
        }
        public string ID
        {
            get { return this.mID; }
            set { this.mID = value; }
        }
        public string Name
        {
            get { return this.mName; }
            set { this.mName = value; }
        }
        public override string ToString()
        {
            return base.ToString();
        }
        /// <summary>
        /// Returns 1 for a non-IRow; otherwise orders by credit, then by debit. Names are compared
        /// only when both amounts match, so rows with equal amounts order by name.
        /// </summary>
        public int CompareTo(object obj)
        {
            // Any obj that is not an IRow, null included, returns 1, so that obj sorts before this
            // row.
            if (!(obj is IRow))
                return 1;
            if (this.CrAmount != ((IRow)obj).CrAmount)
                return this.CrAmount.CompareTo(((IRow)obj).CrAmount);
            // Example: with CrAmount 50 on both rows and DrAmount 10 against 30, the result is
            // negative, so this row comes first.
            if (this.DrAmount != ((IRow)obj).DrAmount)
                return this.DrAmount.CompareTo(((IRow)obj).DrAmount);
            // This is reached only when both amounts are equal, and this row's Name must be
            // non-null here or the call throws.
            return this.Name.CompareTo(((IRow)obj).Name);
        }
    }
}
