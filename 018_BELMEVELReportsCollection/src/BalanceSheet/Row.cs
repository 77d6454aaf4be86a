using System;
using BELMEVEL.Reports.Collection.VoucherExtact;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// A balance sheet line that can also act as a group, holding child Rows and column groups.
    /// </summary>
    [Serializable]
    public class Row : IRow, IComparable
    {
        /// <summary>
        /// PositionIndex starts at 0 for every row. Rows not given a position therefore all share
        /// the same index.
        /// </summary>
        private int mPositionIndex = 0;
        private string mName;
        private string mNature;
        /// <summary>
        /// Rows, Cols and Col start null and are not created here. Callers must test them or assign
        /// them before walking the tree.
        /// </summary>
        private RowCollection mRows;
        private ColGroupCollection mCols;
        private ColGroup mCol;
        public int PositionIndex
        {
            get { return this.mPositionIndex; }
            set { this.mPositionIndex = value; }
        }
        public string Name
        {
            get { return this.mName; }
            set { this.mName = value; }
        }
        public string Nature
        {
            get { return this.mNature; }
            set { this.mNature = value; }
        }
        public RowCollection Rows
        {
            get { return this.mRows; }
            set { this.mRows = value; }
        }
        public ColGroupCollection Cols
        {
            get { return this.mCols; }
            set { this.mCols = value; }
        }
        public ColGroup Col
        {
            get { return this.mCol; }
            set { this.mCol = value; }
        }
        public string ID { get; set; }
        public decimal Amount { get; set; }
        public decimal Percentage { get; set; }
        public override string ToString()
        {
            return base.ToString();
        }
        /// <summary>
        /// Returns 1 when obj is not an IRow, or when Amount or Percentage differ. Only when both
        /// match does Name ordering decide, so sorting mainly groups equal figures together.
        /// </summary>
        public int CompareTo(object obj)
        {
            if (!(obj is IRow))
                return 1;
            if (this.Amount != ((IRow)obj).Amount)
                return 1;
            if (this.Percentage != ((IRow)obj).Percentage)
                return 1;
            // Name must be non-null on this row; a null Name here throws NullReferenceException.
            return this.Name.CompareTo(((IRow)obj).Name);
        }
    }
}
