/*
 * Holds one column cell of an item comparison: a column key, an ID, a quantity, a variance and a
 * percentage. All five are stored exactly as set and none is derived from another. ToString shows
 * the quantity.
 */
namespace BELMEVEL.Reports.Collection.ItemComparison
{
    [System.SerializableAttribute()]
    public class ColGroup : IColGroup
    {
        #region IColGroup Members

        private string mColumnID;
        public string ColumnID
        {
            get { return this.mColumnID; }
            set { this.mColumnID = value; }
        }

        private string mID;
        public string ID
        {
            get { return this.mID; }
            set { this.mID = value; }
        }

        private decimal mQuantity;
        public decimal Quantity
        {
            get { return this.mQuantity; }
            set { this.mQuantity = value; }
        }

        private decimal mVariance;
        public decimal Variance
        {
            get { return this.mVariance; }
            set { this.mVariance = value; }
        }

        /// <summary>
        /// No scale is enforced on this value, so 0.25 and 25 are both stored exactly as given.
        /// </summary>
        private decimal mPercentage;
        public decimal Percentage
        {
            get { return this.mPercentage; }
            set { this.mPercentage = value; }
        }

        #endregion
        public override string ToString()
        {
            return this.mQuantity.ToString();
        }
    }
}
