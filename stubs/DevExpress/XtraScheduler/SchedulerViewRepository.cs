// Stand-in for DevExpress.XtraScheduler.SchedulerViewRepository (DevExpress.XtraScheduler): the
// views a SchedulerControl can show.
namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Unlike DevExpress, there is no WeekView here, though SchedulerViewType has Week.
    /// </summary>
    public class SchedulerViewRepository
    {
        internal SchedulerViewRepository(SchedulerControl control)
        {
            DayView = new DayView(control);
            WorkWeekView = new WorkWeekView(control);
            MonthView = new MonthView(control);
            TimelineView = new TimelineView(control);
        }

        public DayView DayView { get; private set; }
        public WorkWeekView WorkWeekView { get; private set; }
        public MonthView MonthView { get; private set; }
        public TimelineView TimelineView { get; private set; }
    }
}
