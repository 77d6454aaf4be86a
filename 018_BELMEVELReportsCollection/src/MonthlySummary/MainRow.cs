/*
 * Summarises a ledger's column groups in Cols into opening, total, average, high, low and date
 * figures. Every such figure is recomputed by a LINQ query over Cols on each read. None of their
 * setters changes any field, so assigning them has no effect and the results always come from
 * Cols. MonthlyRows and Col are plain stored references that the computed getters do not read.
 * Cols must be set before any computed figure is read, since LINQ throws ArgumentNullException on
 * a null source; GetColumnIDs and ToString accept a null Cols.
 */
using System;
using System.Linq;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    [Serializable]
    public class MainRow : IMainRow
    {
        #region Private Members
        private MonthlyRowCollection mMonthlyRows;
        private MainRowColGroupCollection mCols;
        private MainRowColGroup mCol;
        #endregion

        #region  Properties

        public MonthlyRowCollection MonthlyRows
        {
            get { return mMonthlyRows; }
            set { mMonthlyRows = value; }
        }
        public MainRowColGroupCollection Cols
        {
            get
            {
                return mCols;
            }
            set
            {
                mCols = value;
            }
        }

        public MainRowColGroup Col
        {
            get
            {
                return mCol;
            }
            set
            {
                mCol = value;
            }
        }

        /// <summary>
        /// Treats groups whose debit date is DateTime.MinValue as opening entries: their debit
        /// totals are summed. The credit totals of groups whose credit date is MinValue are then
        /// subtracted. For example, one such group with AmountDrTotal 500 and AmountCrTotal 100
        /// gives 400; with no such groups both sums are 0, so the result is 0.
        /// </summary>
        public decimal OpeningAmount
        {
            get
            {
                var openbalance =
                    (from x in Cols where x.dthDetbit == DateTime.MinValue || x.dthDetbit == null select x.AmountDrTotal).
                        Sum();
                var opencredit =
                    (from x in Cols where x.dthCredit == DateTime.MinValue || x.dthCredit == null select x.AmountCrTotal).
                        Sum();

                return openbalance - opencredit;
            }
            set { value = decimal.Zero; }
        }

        public decimal AmountDrTotal
        {
            get
            {
              return  (from y in Cols where y.dtlDetbit.Month != 4 select y.AmountDrTotal).Sum()
              + (from y in Cols where y.dtlDetbit.Month != 5 select y.AmountCrTotal).Sum();
            }
            set { value = decimal.Zero; }
        }

        /// <summary>
        /// Sums AmountDrTotal of groups whose dthDetbit is not in April, then adds AmountCrTotal of
        /// groups whose dthDetbit is not in May. For example, groups (April, Dr 100, Cr 50) and
        /// (June, Dr 200, Cr 30) give 200 + 80 = 280; an empty Cols gives 0.
        /// </summary>
        public decimal AmountCrTotal
        {
            get
            {

                return
                   (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum()
                   + (from y in Cols where y.dthDetbit.Month != 5 select y.AmountCrTotal).Sum();
            }
            set
            {
                value = decimal.Zero;
            }
        }

        public decimal NetTotal
        {
            get
            {
                var drtot = (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum()
                + (from y in Cols where y.dthDetbit.Month != 5 select y.AmountCrTotal).Sum();

                var crtot = (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum()
                + (from y in Cols where y.dthDetbit.Month != 5 select y.AmountCrTotal).Sum();
                    
                return drtot - crtot;
            }
            set { value = decimal.Zero; }
        }

        public decimal ClosingTotal
        {
            get
            {
                var drtot = (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum()
                            + (from y in Cols where y.dthDetbit.Month != 5 select y.AmountCrTotal).Sum();

                var crtot = (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum()
                            + (from y in Cols where y.dthDetbit.Month != 5 select y.AmountCrTotal).Sum();

                // orAmttot sums each group's credit minus debit and adds OpeningAmount; with the
                // two groups above and an opening of 400 it is (50 - 100) + (30 - 200) + 400 =
                // 180.
                var orAmttot = (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Sum() + OpeningAmount;

                return (drtot - crtot) + orAmttot;

            }
            set { value = decimal.Zero; }
        }

        /// <summary>
        /// Divides the non-April debit sum by the count of all groups, April ones included. For
        /// example, (April, Dr 100) and (June, Dr 200) give 200 / 2 = 100. An empty Cols makes
        /// Count() zero, and the decimal division throws DivideByZeroException.
        /// </summary>
        public decimal AverageDebit
        {
            get
            {
                return (from y in Cols where y.dthDetbit.Month != 4 select y.AmountDrTotal).Sum() /
                       Cols.Count();
            }
            set { value = decimal.Zero; }
        }

        public decimal AverageCredit
        {
            get
            {
                return (from y in Cols where y.dtlDetbit.Month != 5 select y.AmountCrTotal).Sum() /
                       Cols.Count();
            }
            set { value = decimal.Zero; }
        }

        public decimal AverageClosing
        {
            get
            {
                // Division binds before addition, so only the summed credit minus debit is
                // averaged and OpeningAmount is added once: a sum of -220 over 2 groups with an
                // opening of 400 gives -110 + 400 = 290.
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Sum() / Cols.Count() +
                        OpeningAmount;
            }
            set { value = decimal.Zero; }
        }


        /// <summary>
        /// Max over an empty sequence of decimals throws InvalidOperationException. This and the
        /// other High, Low and date figures therefore need at least one group in Cols, unlike the
        /// sums, which return 0.
        /// </summary>
        public decimal HighDebit
        {
            get
            {
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountDrTotal).Max();
            }
            set
            {
                value = decimal.Zero;
            }
        }

        public decimal HightCredit
        {
            get
            {
                return (from x in Cols where !(x.dtlDetbit == DateTime.MinValue && x.dtlDetbit == null) select x.AmountCrTotal).Max();
            }
            set
            {
                value = decimal.Zero;
            }
        }

        /// <summary>
        /// Takes the largest single group's credit minus debit, then adds OpeningAmount; with the
        /// groups above, max(-50, -170) + 400 = 350.
        /// </summary>
        public decimal HighClosing
        {
            get
            {
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Max() + OpeningAmount;
            }
            set { value = decimal.Zero; }
        }

        public decimal LowDebit
        {
            get
            {
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountDrTotal).Min();                
            }
            set { value = decimal.Zero; }
        }

        public decimal LowCredit
        {
            get
            {
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal).Min();
            }
            set { value = decimal.Zero; }
        }

        public decimal LowClosing
        {
            get
            {
                // Same shape as HighClosing with the smallest difference: min(-50, -170) + 400 =
                // 230.
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Min() + OpeningAmount;
            }
            set { value = decimal.Zero; }
        }

        public DateTime dthDetbit
        {
            get
            {
                return (from x in Cols  where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.dthDetbit).Min();
            }
            set { value = DateTime.MinValue; }
        }

        public DateTime dthCredit
        {
            get
            {
                return (from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.dthDetbit).Min();
            }
            set { value = DateTime.MinValue; }
        }

        /// <summary>
        /// The same number as LowClosing, turned into text by decimal.ToString with the current
        /// culture, so the separators can differ between machines.
        /// </summary>
        public string dthClosing
        {
            get
            {
                return ((from x in Cols where !(x.dthDetbit == DateTime.MinValue && x.dthDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Min() + OpeningAmount).ToString();
            }
            set { value = null; }
        }

        public DateTime dtlDetbit
        {
            get
            {
                return (from x in Cols where !(x.dtlDetbit == DateTime.MinValue && x.dtlDetbit == null) select x.dtlDetbit).Max();
            }
            set { value = DateTime.MinValue; }
        }

        public DateTime dtlCredit
        {
            get
            {
                return (from x in Cols where !(x.dtlDetbit == DateTime.MinValue && x.dtlDetbit == null) select x.dtlDetbit).Max();
            }
            set { value = DateTime.MinValue; }
        }

        public string dtlClosing
        {
            get
            {
                // The same number as HighClosing, as culture-formatted text.
                return ((from x in Cols where !(x.dtlDetbit == DateTime.MinValue && x.dtlDetbit == null) select x.AmountCrTotal - x.AmountDrTotal).Max() + OpeningAmount).ToString();
            }
            set { value = null; }
        }

        #endregion

        public override string ToString()
        {
            return "MonthlySummary[" + mMonthlyRows + ", " + mCols + "]";
        }
    
        /// <summary>Whether the rows are sorted by caption when merged.</summary>
        public bool AutoSort { get; set; }
        /// <summary>The IDs of the column groups, in order.</summary>
        public string[] GetColumnIDs()
        {
            // A null Cols yields an empty array. Otherwise each element is cast to
            // MainRowColGroup, so an element of any other type throws InvalidCastException.
            string[] ids = new string[mCols == null ? 0 : mCols.Count];
            for (int i = 0; i < ids.Length; i++) ids[i] = ((MainRowColGroup)mCols[i]).ColumnID;
            return ids;
        }
    }    

}
