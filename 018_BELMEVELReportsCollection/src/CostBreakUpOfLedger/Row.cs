/*
 * A serializable cost break-up row that carries a particulars label, a numeric ID, an identifier
 * string, a collection of column groups and a collection of child rows. Because Rows holds more
 * rows, rows can nest into a tree of any depth. No constructor sets anything, so both collections
 * stay null until a caller assigns them. The text form is built outside the class by
 * CostBreakUpData.RowToString, which receives this row.
 */
#region NameSpaces

using System;


#endregion
namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    /// <summary>
    /// Class having properties for all type of Ledger
    /// Implements IRow
    /// </summary>
    [System.Serializable()]
    public class Row : IRow
    {
        #region Events
        #endregion

        #region Variables
        private string mParticulars;
        private int mID;
        private string mIdentifier;

        /// <summary>
        /// Column groups for this row; null until assigned.
        /// </summary>
        private IColGroupCollection mCols;
        /// <summary>
        /// Child rows, which let a row hold sub-rows beneath it; null until assigned.
        /// </summary>
        private IRowCollection mRows;
        #endregion

        #region Constructors

        #endregion

        #region Properties

        /// <summary>
        /// Gets/Sets string
        /// </summary>
        public string Particulars
        { get { return mParticulars; } set { mParticulars = value; } }

        public int ID 
        { get { return mID; } set { mID = value; } }

        public string Identifier
        { get { return mIdentifier; } set { mIdentifier = value; } }

        /// <summary>
        /// Gets/Sets IColGroupCollection
        /// </summary>
        public IColGroupCollection Cols
        { get { return mCols; } set { mCols = value; } }

        /// <summary>
        /// Gets/Sets IRowCollection
        /// </summary>
        public IRowCollection Rows
        { get { return mRows; } set { mRows = value; } }
        #endregion

        #region Methods
        public override string ToString()
        {
            // Formatting is left to CostBreakUpData, so changes to the text layout belong there,
            // not here.
            return CostBreakUpData.RowToString(this);
        }
        #endregion

    }

}
