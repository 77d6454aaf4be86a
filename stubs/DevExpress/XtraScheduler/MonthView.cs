// Stand-in for DevExpress.XtraScheduler.MonthView (DevExpress.XtraScheduler): the month view's
// settings (only stored).
namespace DevExpress.XtraScheduler
{
    public class MonthView : SchedulerViewBase
    {
        internal MonthView(SchedulerControl control) : base(control) { }

        public int WeekRowCount { get; set; } = 5;
    }
}
