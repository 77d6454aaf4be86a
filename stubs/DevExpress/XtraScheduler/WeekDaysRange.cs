// Stand-in for the work-week days of DevExpress.XtraScheduler.TimeOfDayInterval
// (DevExpress.XtraScheduler): the first and last working day of the week.
using System;

namespace DevExpress.XtraScheduler
{
    public class WeekDaysRange
    {
        public DayOfWeek FirstDay { get; set; } = DayOfWeek.Monday;
        public DayOfWeek LastDay { get; set; } = DayOfWeek.Friday;
    }
}
