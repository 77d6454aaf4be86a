/*
 * Holds a start and end date pair. The constructor sets both dates, and the properties can change
 * them later.
 */
#region Using Directives
using System;
#endregion

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    [Serializable]
    public class DateRange : IDateRange
    {
        DateTime mStartDate;
        DateTime mEndDate;

        public DateTime EndDate
        {
            get { return mEndDate; }
            set { mEndDate = value; }
        }

        public DateTime StartDate
        {
            get { return mStartDate; }
            set { mStartDate = value; }
        }

        /// <summary>
        /// Stores both dates as given, and nothing checks that startDate comes before endDate.
        /// </summary>
        public DateRange(DateTime startDate, DateTime endDate)
        {
            mStartDate = startDate;
            mEndDate = endDate;
        }
    }
}
