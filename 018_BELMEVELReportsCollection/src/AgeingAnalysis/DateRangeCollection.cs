using System;
using System.Text;



namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	/// <summary>
	/// Stores the collection of IDateRange which shows various difference of days from
	/// the transaction date
	/// </summary>
    [Serializable]
    public class DateRangeCollection: MyCollection<IDateRange>, IDateRangeCollection
    {
        #region ToString
        /// <summary>
        /// Ranges are written one after another with no enclosing element.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);

            foreach (IDateRange item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
        #endregion
    }
}
