/*
 * Holds one serializable trial balance row as settable fields: its particulars, ID, identifier, a
 * column-group collection and a nested row collection, so rows can hold child rows. Nothing is
 * computed here.
 */
using System;

namespace BELMEVEL.Reports.Collection.TrialBalance
{
    /// <summary>
    /// Describes a row of Trial Balance.
    /// </summary>
    [Serializable()]
    public class Row : IRow
    {
        #region Private Members
        private string mParticulars;
        private int mID;
        private string mIdentifier;
        private IColGroupCollection mCols;
        private IRowCollection mRows;
        #endregion

        #region Public Properties
        public string Particulars {
            get { return this.mParticulars; }
            set { this.mParticulars = value; }
        }
        public int ID {
            get { return this.mID; }
            set { this.mID = value; }
        }
        public string Identifier {
            get { return this.mIdentifier; }
            set { this.mIdentifier = value; }
        }
        public IColGroupCollection Cols {
            get { return this.mCols; }
            set { this.mCols = value; }
        }
        public IRowCollection Rows {
            get { return this.mRows; }
            set { this.mRows = value; }
        }
        #endregion

        #region Default Constructor
        /// <summary>
        /// Leaves every field unset, so the strings and collections stay null and ID stays zero
        /// until assigned.
        /// </summary>
        public Row() {}
        #endregion

        #region Overrides
        /// <summary>
        /// Returns the particulars, which is null for a row whose Particulars was never set.
        /// </summary>
        public override string ToString() {
            return this.mParticulars;
        }
        #endregion
    }
}
