// Stand-in for DevExpress.XtraScheduler.Appointment (DevExpress.XtraScheduler): one entry of
// the calendar.
using System;

namespace DevExpress.XtraScheduler
{
    public class Appointment
    {
        public Appointment() { }
        public Appointment(DateTime start, DateTime end, string subject) { Start = start; End = end; Subject = subject; }

        public string Subject { get; set; } = "";
        public string Description { get; set; } = "";
        public string Location { get; set; } = "";
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public bool AllDay { get; set; }
        public string ReminderInfo { get; set; }
        public CustomFieldCollection CustomFields { get; } = new CustomFieldCollection();
        /// <summary>The data source row the appointment shows (storage bound to a DataSource).</summary>
        internal object Row { get; set; }
    }
}
