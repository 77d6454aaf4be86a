/*
 * Holds one row of a monthly item summary: a caption in Particulars, a date window given by
 * RangeMin and RangeMax, its column groups in Cols, and child rows in Rows. The values are stored
 * as assigned, and nothing here checks that RangeMin is not after RangeMax.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
    [Serializable]
    public class MonthlyRow : IMonthlyRow
    {
        #region Private Members
        private string mParticulars;
        private DateTime mRangeMin;
        private DateTime mRangeMax;
        private ColGroupCollection mCols;

        #endregion

        #region  Properties
        
        public string Particulars
        {
            get { return mParticulars; }
            set { mParticulars = value; }
        }

        public DateTime RangeMax
        {
            get { return mRangeMax; }
            set { mRangeMax = value; }
        }

        public DateTime RangeMin
        {
            get { return mRangeMin; }
            set { mRangeMin = value; }
        }

        public ColGroupCollection Cols
        {
            get { return mCols; }
            set { mCols = value; }
        }

        /// <summary>The row's name as shown; the alias replaces it when the report shows aliases.</summary>
        public string Description { get; set; }
        public string Alias { get; set; }

        /// <summary>The rows under this one.</summary>
        public MonthlyRowCollection Rows { get; set; } = new MonthlyRowCollection();

        

        #endregion

        /// <summary>
        /// Prints RangeMax before RangeMin, and prints Cols through its own ToString; a null Cols
        /// prints as empty.
        /// </summary>
        public override string ToString()
        {
            return "Monthly[" + mParticulars + ", " + mRangeMax + ", " + mRangeMin + ", " + mCols + "]";
        }

    }

}
