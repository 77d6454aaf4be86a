// Stand-in for DevExpress.XtraScheduler.TimelineView (DevExpress.XtraScheduler): the timeline
// view's settings (only stored).
namespace DevExpress.XtraScheduler
{
    public class TimelineView : SchedulerViewBase
    {
        internal TimelineView(SchedulerControl control) : base(control) { }

        public int VisibleIntervalCount { get; set; } = 10;
    }
}
