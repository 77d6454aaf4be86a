/*
 * Holds one item of a comparison: its ID, name and overall quantity, plus a collection of
 * per-column cells. Comparison orders rows by quantity from largest to smallest, so sorting puts
 * the biggest item first.
 */
namespace BELMEVEL.Reports.Collection.ItemComparison
{
    [System.SerializableAttribute()]
    public class Row : IRow, System.IComparable
    {
        public override string ToString()
        {
            return this.ID.ToString();
        }

        private int mID;

        private string mName;

        private decimal mQuantity;

        /// <summary>
        /// Nothing here creates this collection, so Cols is null until a caller assigns one.
        /// </summary>
        private ColGroupCollection mCols;


        #region IRow Members

        public string Name
        {
            get
            {
                return this.mName;
            }
            set
            {
                this.mName = value;
            }
        }

        public int ID
        {
            get
            {
                return this.mID;
            }
            set
            {
                this.mID = value;
            }
        }

        public decimal Quantity
        {
            get
            {
                return this.mQuantity;
            }
            set
            {
                this.mQuantity = value;
            }
        }

        public ColGroupCollection Cols
        {
            get
            {
                return this.mCols;
            }
            set
            {
                this.mCols = value;
            }
        }

        #endregion

        #region IComparable Members

        /// <summary>
        /// The order is descending: a row with quantity 10 against one with 4 returns -1, so the 10
        /// sorts first. An argument that is not a Row throws InvalidCastException.
        /// </summary>
        public int CompareTo(object obj)
        {
            Row other = (Row)obj;
            if (this.mQuantity > other.Quantity)
            {
                return -1;
            }
            else if (this.mQuantity < other.Quantity)
            {
                return 1;
            }
            // Rows with equal quantities compare as equal whatever their IDs or names.
            return 0;
        }

        #endregion
    }
}
