// Stand-in for DevExpress.XtraScheduler.SchedulerViewType (DevExpress.XtraScheduler).
namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Six view kinds; the values jump from 4 to 8.
    /// </summary>
    public enum SchedulerViewType { Day = 0, Week = 1, Month = 2, WorkWeek = 3, Timeline = 4, Year = 8 }
}
