// Stand-in for DevExpress.XtraScheduler.WorkDaysCollection (DevExpress.XtraScheduler): the
// holidays and the working week days of a SchedulerControl.
using System.Collections.Generic;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.XtraScheduler
{
    public class WorkDaysCollection
    {
        public List<Holiday> Holidays { get; } = new List<Holiday>();
        public WorkingWeekDays MarkAsWorking { get; private set; } = new WorkingWeekDays();

        public void ClearHolidays() { Holidays.Clear(); }
        public void ClearWorkingDays() { MarkAsWorking = new WorkingWeekDays(); }
        public void AddHolidays(HolidayBaseCollection holidays) { if (holidays != null) Holidays.AddRange(holidays); }
    }
}
