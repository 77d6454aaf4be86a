// Stand-in for DevExpress.XtraScheduler.WorkingWeekDays (DevExpress.XtraScheduler): which week
// days are working days (Monday to Friday unless set).
namespace DevExpress.XtraScheduler
{
    public class WorkingWeekDays
    {
        public bool Saturday { get; set; }
        public bool Sunday { get; set; }
    }
}
