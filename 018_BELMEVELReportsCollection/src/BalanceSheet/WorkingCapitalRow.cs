using System;
using System.Data.SqlClient;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    #region Summary

    /*CLASS SUMMARY

    NAME

    Balance Sheet
 
    DESCRIPTION

    This class holds one working capital row of the Balance Sheet.

    */

    #endregion Summary
    #region Class

    #region WorkingCapitalRow
    [Serializable]
    public class WorkingCapitalRow : IWorkingCapitalRow
    {
        /// <summary>
        /// Field is used to hold the mPositionIndex of record in the list or in a table.
        /// </summary>
        private int mPositionIndex;
        /// <summary>
        /// Field is used to hold the mName of record in the list or in a table.
        /// </summary>
        private string mName;
        /// <summary>
        /// Field is used to hold the mCols of record in the list or in a table.
        /// </summary>
        private ColGroupCollection mCols;
        /// <summary>
        /// Field is used to hold the mCol of record in the list or in a table.
        /// </summary>
        private ColGroup mCol;
        /// <summary>
        /// Field is used to hold the mWorkingCapitalRows of record in the list or in a table.
        /// </summary>
        private WorkingCapitalRowCollection mWorkingCapitalRows;


        /// <summary>
        /// PositionIndex
        /// </summary>
        public int PositionIndex
        {
            // PositionIndex is only stored here; nothing in this class keeps it unique or in step
            // with the row's place in a collection.
            get { return this.mPositionIndex; }
            set { this.mPositionIndex = value; }
        }

        /// <summary>
        /// Name
        /// </summary>
        public string Name
        {
            get { return this.mName; }
            set { this.mName = value; }
        }

        /// <summary>
        /// ColGroupCollection
        /// </summary>
        public ColGroupCollection Cols
        {
            // Cols, Col and WorkingCapitalRows start as null because the default constructor
            // assigns nothing, so callers must set them before reading through them.
            get { return this.mCols; }
            set { this.mCols = value; }
        }

        /// <summary>
        /// ColGroup
        /// </summary>
        public ColGroup Col
        {
            get { return this.mCol; }
            set { this.mCol = value; }
        }

        /// <summary>
        /// WorkingCapitalRowCollection
        /// </summary>
        public WorkingCapitalRowCollection WorkingCapitalRows
        {
            // A row can hold its own collection of rows, so the working-capital lines form a tree;
            // serializing a row copies its whole subtree with it.
            get { return this.mWorkingCapitalRows; }
            set { this.mWorkingCapitalRows = value; }
        }

        #region Constructors

        /// <summary>
        /// Default constructor
        /// </summary>
        public WorkingCapitalRow()
        {
        }
        #endregion Constructors

        #region Properties

        /// <summary>
        /// Id
        /// </summary>
        public string ID { get; set; }
        /// <summary>
        /// Amount
        /// </summary>
        public decimal Amount { get; set; }
        /// <summary>
        /// Percentage
        /// </summary>
        public decimal Percentage { get; set; }
        /// <summary>
        /// OpBal
        /// </summary>
        public decimal OpBal { get; set; }
        /// <summary>
        /// ClBal
        /// </summary>
        public decimal ClBal { get; set; }
        /// <summary>
        /// WcInc
        /// </summary>
        public decimal WcInc { get; set; }
        #endregion Properties

         /// <summary>
         /// NoInlining keeps this method in its own frame, so GetCurrentMethod still returns it
         /// rather than a caller it was merged into.
         /// </summary>
         [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public override string ToString()
        {
            // This returns the method name "ToString" for every row, so the text never reflects
            // Name, ID or any amount.
            return System.Reflection.MethodBase.GetCurrentMethod().Name;
        }

    }
    #endregion WorkingCapitalRow

    #endregion Class
}
