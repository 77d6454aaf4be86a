// Stand-in for DevExpress.XtraScheduler.TimeOfDayInterval (DevExpress.XtraScheduler).
using System;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Start and End are set only by the constructor; WeekDays starts Monday to Friday.
    /// </summary>
    public class TimeOfDayInterval
    {
        public TimeOfDayInterval(TimeSpan start, TimeSpan end) { Start = start; End = end; }
        public TimeSpan Start { get; private set; }
        public TimeSpan End { get; private set; }
        public WeekDaysRange WeekDays { get; } = new WeekDaysRange();
    }
}
