/*
 * Holds one column's stock movement for an item: inward, outward and closing figures, each as a
 * quantity and an amount, plus consumption. Every value is stored independently, with no
 * arithmetic tying closing to inward and outward. ToString shows the outward quantity.
 */
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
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

        private decimal mInwardQty;
        public decimal InwardQty
        {
            get { return this.mInwardQty; }
            set { this.mInwardQty = value; }
        }

        private decimal mInwardAmount;
        public decimal InwardAmount
        {
            get { return this.mInwardAmount; }
            set { this.mInwardAmount = value; }
        }

        private decimal mOutwardQty;
        public decimal OutwardQty
        {
            get { return this.mOutwardQty; }
            set { this.mOutwardQty = value; }
        }

        private decimal mOutwardAmount;
        public decimal OutwardAmount
        {
            get { return this.mOutwardAmount; }
            set { this.mOutwardAmount = value; }
        }

        /// <summary>
        /// The closing figures are not derived here: with inward 10 and outward 4, ClosingQty stays
        /// at whatever the caller set rather than becoming 6 plus an opening figure.
        /// </summary>
        private decimal mClosingQty;
        public decimal ClosingQty
        {
            get { return this.mClosingQty; }
            set { this.mClosingQty = value; }
        }

        private decimal mClosingAmount;
        public decimal ClosingAmount
        {
            get { return this.mClosingAmount; }
            set { this.mClosingAmount = value; }
        }

        /// <summary>
        /// Consumption is kept apart from OutwardQty, and setting one never changes the other.
        /// </summary>
        private decimal mConsumption;
        public decimal Consumption
        {
            get { return this.mConsumption; }
            set { this.mConsumption = value; }
        }
        #endregion
        /// <summary>
        /// Shows the outward quantity, not the closing quantity.
        /// </summary>
        public override string ToString()
        {
            return this.mOutwardQty.ToString();
        }
    }
}
