// Stand-in for DevExpress.XtraScheduler.AppointmentFormat (DevExpress.XtraScheduler).
namespace DevExpress.XtraScheduler
{
    public enum AppointmentFormat { VCalendar = 0 }
}
