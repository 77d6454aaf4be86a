/*
 * Holds one serializable row of the ageing analysis as plain settable fields, with no logic beyond
 * storage: the builder of the report sets the quantities, expiry date, symbol and decimal places.
 * A row can carry its own column collection and a nested row collection, so rows may form a tree.
 * The item list is created once with the row and handed out by Items() as the same instance, so
 * callers fill it in place rather than replacing it.
 */
using System;


namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    /// <summary>
    /// Describes a row of Inventory Item.
    /// </summary>
    [Serializable()]
    public class Row : IRow
    {
        #region Private Members
        private int mID;
        private string mIdentifier;
        private string mName;
        private DateTime mExpiryDate;
        private decimal mTotalQuantity;
        private decimal mNegativeQuantity;
        private string mSymbol;
        private int mDecimalPlaces;
        /// <summary>
        /// Both collection references stay null until assigned, because nothing in this class
        /// creates them, unlike mItems.
        /// </summary>
        private IColumnCollection mColumns;
        private IRowCollection mRows;
        #endregion

        #region Public Properties
        public int ID {
            get { return this.mID; }
            set { this.mID = value; }
        }
        public string Identifier {
            get { return this.mIdentifier; }
            set { this.mIdentifier = value; }
        }
        public string Name {
            get { return this.mName; }
            set { this.mName = value; }
        }
        public DateTime ExpiryDate {
            get { return this.mExpiryDate; }
            set { this.mExpiryDate = value; }
        }
        public decimal TotalQuantity {
            get { return this.mTotalQuantity; }
            set { this.mTotalQuantity = value; }
        }
        public decimal NegativeQuantity {
            get { return this.mNegativeQuantity; }
            set { this.mNegativeQuantity = value; }
        }
        public string Symbol {
            get { return this.mSymbol; }
            set { this.mSymbol = value; }
        }
        public int DecimalPlaces {
            get { return this.mDecimalPlaces; }
            set { this.mDecimalPlaces = value; }
        }
        public IColumnCollection Columns {
            get { return this.mColumns; }
            set { this.mColumns = value; }
        }
        public IRowCollection Rows {
            get { return this.mRows; }
            set { this.mRows = value; }
        }
        #endregion

        #region Default Constructor
        /// <summary>The ageing period (in days) the row stands for, its amount, the items in it,
        /// the side ("Dr"/"Cr") and the currency factor the amounts were divided by.</summary>
        public int Period { get; set; }
        public decimal PeriodAmount { get; set; }
        private readonly System.Collections.Generic.List<Item> mItems = new System.Collections.Generic.List<Item>();
        /// <summary>
        /// A method rather than a property, it returns the same list on every call, so adding to
        /// the result changes this row's items; the list is created with the row and is never null.
        /// </summary>
        public System.Collections.Generic.List<Item> Items() { return mItems; }
        public string ConraFor { get; set; }
        public decimal CurrConversion { get; set; }

        /// <summary>
        /// Sets nothing, so strings and collections stay null, numbers zero and ExpiryDate
        /// DateTime.MinValue until assigned.
        /// </summary>
        public Row() {}
        #endregion

        #region Overrides
        /// <summary>
        /// Returns the identifier, which is null until Identifier is set.
        /// </summary>
        public override string ToString() {
            return this.Identifier;
        }
        #endregion
    }
}
