// Stand-in for DevExpress.XtraScheduler.WorkWeekView (DevExpress.XtraScheduler): a day view of the
// working days.
namespace DevExpress.XtraScheduler
{
    public class WorkWeekView : DayView
    {
        internal WorkWeekView(SchedulerControl control) : base(control) { }
    }
}
