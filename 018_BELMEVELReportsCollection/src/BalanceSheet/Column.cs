using System;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// Serializable balance-sheet column. Rows and Totals are created empty by the constructor and
    /// can be replaced later through their setters.
    /// </summary>
    [Serializable]
    public class Column : IColumn
    {
        #region Fields
        #region Object Instances
        RowCollection mRows;
        ColGroupCollection mTotals;
        #endregion

        #region Other Fields
        string mcolumnName;
        /// <summary>
        /// Total is stored and never computed from Rows or Totals, so the caller has to keep it in
        /// step with them.
        /// </summary>
        decimal mTotal;
        #endregion

        #endregion

        #region Properties

        /// <summary>
        /// Returns a collection of all the ledgers under this item
        /// </summary>
        public RowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }

        /// <summary>
        /// Returns the subgroup totals as a collection
        /// </summary>
        /// <returns>
        /// (Assembly and Trading, 20000.00)
        /// (Wooden Products, 300.00)
        /// </returns>
        public ColGroupCollection Totals
        {
            get { return mTotals; }
            set { mTotals = value; }
        }

        /// <summary>
        /// Returns name of the column to be created in the matrix.
        /// </summary>
        public string columnName {
          get { return mcolumnName;}
          set { mcolumnName=value;}  
        }

        
        /// <summary>
        /// Returns the closing of the column added to rows and other column
        /// </summary>
        public decimal Total
        {
           get{return mTotal;}
           set { mTotal = value;} 
        }


        #endregion

        #region Constructors

        /// <summary>
        /// Collections are created here so callers can add to them straight away without a null
        /// check. A null name is stored as given.
        /// </summary>
        public Column(string name)
        {
           mcolumnName = name;
           Rows = new RowCollection();
           Totals = new ColGroupCollection();
        }

        #endregion

        #region FatalMethods

        public override string ToString()
        {
            // Display text is only the column name, and it is null when the name was null.
            return columnName;
        }

        #endregion
    }
}
