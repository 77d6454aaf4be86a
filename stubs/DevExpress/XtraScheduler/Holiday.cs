// Stand-in for DevExpress.XtraScheduler.Holiday (DevExpress.XtraScheduler): a named day off,
// kept as an all-day appointment of that date so it can carry the calendar's custom fields.
using System;

namespace DevExpress.XtraScheduler
{
    public class Holiday : Appointment
    {
        public Holiday(DateTime date, string displayName) : base(date.Date, date.Date.AddDays(1), displayName) { AllDay = true; }

        public DateTime Date { get { return Start.Date; } }
        public string DisplayName { get { return Subject; } set { Subject = value; } }

        /// <summary>The all-day appointment that shows the holiday in a scheduler.</summary>
        public static Appointment CreateHoliday(DateTime date, string displayName) { return new Holiday(date, displayName); }
    }
}
