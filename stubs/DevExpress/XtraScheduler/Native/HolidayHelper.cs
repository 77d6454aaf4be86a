// Stand-in for DevExpress.XtraScheduler.Native.HolidayHelper (DevExpress.XtraScheduler): picks
// the holidays of a period out of a collection.
using System;

namespace DevExpress.XtraScheduler.Native
{
    public static class HolidayHelper
    {
        /// <summary>The holidays of holidays dated from start up to (not including) end.</summary>
        public static HolidayBaseCollection GetHolidays(DateTime start, DateTime end, HolidayBaseCollection holidays)
        {
            var result = new HolidayBaseCollection();
            if (holidays != null)
                foreach (Holiday h in holidays)
                    if (h.Date >= start.Date && h.Date < end) result.Add(h);
            return result;
        }
    }
}
