// Stand-in for DevExpress.XtraScheduler.DayView (DevExpress.XtraScheduler): the day view's
// settings (only stored; the control lists the appointments of the period).
using System;

namespace DevExpress.XtraScheduler
{
    public class DayView : SchedulerViewBase
    {
        internal DayView(SchedulerControl control) : base(control) { }

        public bool ShowAllDayArea { get; set; } = true;
        public int VisibleIntervalCount { get; set; } = 1;
        public bool HideHoursOutsideWorkInterval { get; set; }
        public bool CompressWeekend { get; set; } = true;
        public TimeOfDayInterval WorkTime { get; set; } = new TimeOfDayInterval(TimeSpan.FromHours(9), TimeSpan.FromHours(18));
    }
}
