/*
 * Holds one row of a monthly summary: a caption, a range from RangeMin to RangeMax, a collection
 * of column groups and a list of child rows. ColByGroup reaches a group by index and grows the
 * collection with empty groups, so any non-negative index exists on return. Description is a
 * second name for the same caption. ToString dumps the private instance fields by reflection.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.CompilerServices;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    /// <summary>
    /// Summary description for MonthlyRow.
    /// </summary>

    [Serializable]

    public class MonthlyRow : IMonthlyRow
    {
        #region Member Variables

        /// <summary>
        /// Starts null; ColByGroup creates it on first use, and the Cols setter can replace it with
        /// another collection or with null again.
        /// </summary>
        private ColGroupCollection mCols;
        private string mParticulars;
        /// <summary>
        /// No rule keeps mRangeMin at or before mRangeMax; both are stored as given and read
        /// DateTime.MinValue until set.
        /// </summary>
        private DateTime mRangeMin;
        private DateTime mRangeMax;

        #endregion

        #region Constructor
        [MethodImpl(MethodImplOptions.NoInlining)]
        public MonthlyRow() {}

        #endregion

        #region Properties

        public ColGroupCollection Cols
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mCols; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mCols = value; }
        }

        public string Particulars
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mParticulars; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mParticulars = value; }
        }

        public DateTime RangeMax
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mRangeMax; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mRangeMax = value; }
        }

        public DateTime RangeMin
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mRangeMin; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mRangeMin = value; }
        }

        #endregion

        #region Overridden Function
        [MethodImpl(MethodImplOptions.NoInlining)]
        public override string ToString()
        { 
            Type	recType = this.GetType();
            int		fieldCount = 0;
            System.String	fieldString = String.Empty;
            // The private fields include the hidden one behind the auto-implemented Rows property,
            // so child rows show up in the dump under a name other than Rows.
            System.Reflection.FieldInfo[] fields = recType.GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            foreach (System.Reflection.FieldInfo field in fields)
            {
                if (fieldCount == 0)
                {
                    fieldString = field.Name + " = " + field.GetValue(this);
                }
                else
                {
                    fieldString = fieldString + ", " + field.Name + " = " + field.GetValue(this);
                }
                fieldCount++;
            }
            return fieldString;
        }
        #endregion
    
        #region Merge API
        /// <summary>The row's caption (its Particulars).</summary>
        public string Description { get { return Particulars; } set { Particulars = value; } }
        /// <summary>The row's child rows.</summary>
        public MonthlyRowCollection Rows { get; set; } = new MonthlyRowCollection();
        /// <summary>The row's figures of column group index, made on first use.</summary>
        public ColGroup ColByGroup(int index)
        {
            // This also covers a null set through Cols. Empty groups are then appended until Count
            // exceeds index, so with one group and index 3, groups 1, 2 and 3 are added; groups
            // already there are never replaced.
            if (mCols == null) mCols = new ColGroupCollection();
            while (mCols.Count <= index) mCols.Add(new ColGroup());
            // A negative index skips the loop and reaches the indexer unchanged. The cast assumes
            // every entry is a ColGroup, which holds for the entries this method adds.
            return (ColGroup)mCols[index];
        }
        #endregion
    }
}
