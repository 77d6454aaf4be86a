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
        /// <summary>The row's caption (the same text as Name).</summary>
        public string strDescription { get { return Name; } set { Name = value; } }
        /// <summary>The column group (1-based) the row's figure is totalled in.</summary>
        public int positionGroup { get; set; }
        /// <summary>Whether the row is shown in the left-hand (liabilities) column.</summary>
        public bool bShowInLeftColumn { get; set; } = true;
        /// <summary>Whether the row opens into its child rows.</summary>
        public bool Expandable { get; set; }
        /// <summary>Named values the report attaches to the row (e.g. "Sign", "Name").</summary>
        public System.Collections.Hashtable Attributes { get; } = new System.Collections.Hashtable();
        /// <summary>The number of child rows.</summary>
        public int Count { get { return mRows == null ? 0 : mRows.Count; } }
        /// <summary>The row's figures of column group index, made on first use.</summary>
        public ColGroup ColByGroup(int index)
        {
            if (mCols == null) mCols = new ColGroupCollection();
            while (mCols.Count <= index) mCols.Add(new ColGroup());
            return (ColGroup)mCols[index];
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
        /// Returns 1 when obj is not an IRow; otherwise orders by Amount, then Percentage. Only when both
        /// match does Name ordering decide, so sorting mainly groups equal figures together.
        /// </summary>
        public int CompareTo(object obj)
        {
            if (!(obj is IRow))
                return 1;
            if (this.Amount != ((IRow)obj).Amount)
                return this.Amount.CompareTo(((IRow)obj).Amount);
            if (this.Percentage != ((IRow)obj).Percentage)
                return this.Percentage.CompareTo(((IRow)obj).Percentage);
            // Name must be non-null on this row; a null Name here throws NullReferenceException.
            return this.Name.CompareTo(((IRow)obj).Name);
        }
    }
}
