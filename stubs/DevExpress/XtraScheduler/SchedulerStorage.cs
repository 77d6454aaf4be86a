// Stand-in for DevExpress.XtraScheduler.SchedulerStorage (DevExpress.XtraScheduler): holds the
// appointments, raises their insert/change/delete events and reads/writes vCalendar text.
using System;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Text;

namespace DevExpress.XtraScheduler
{
    public class SchedulerStorage : Component, ISupportInitialize
    {
        private const string DateFormat = "yyyyMMdd'T'HHmmss";

        public SchedulerStorage() { Appointments = new SchedulerStorageAppointments(this); }
        public SchedulerStorage(IContainer container) : this() { container?.Add(this); }

        public AppointmentStorage Appointments { get; private set; }

        public event PersistentObjectsEventHandler AppointmentsInserted;
        public event PersistentObjectsEventHandler AppointmentsChanged;
        public event PersistentObjectsEventHandler AppointmentsDeleted;

        public void BeginInit() { }
        public void EndInit() { }

        internal void RaiseInserted(Appointment a) { AppointmentsInserted?.Invoke(this, new PersistentObjectsEventArgs(new[] { a })); }
        internal void RaiseDeleted(Appointment a) { AppointmentsDeleted?.Invoke(this, new PersistentObjectsEventArgs(new[] { a })); }
        /// <summary>The appointments were read again from the data source.</summary>
        internal event EventHandler Reloaded;
        internal void RaiseReloaded() { Reloaded?.Invoke(this, EventArgs.Empty); }

        /// <summary>Tells the storage that an appointment's fields were edited (written to its row).</summary>
        public void RaiseChanged(Appointment a) { Appointments.WriteRow(a); AppointmentsChanged?.Invoke(this, new PersistentObjectsEventArgs(new[] { a })); }

        /// <summary>
        /// Both overloads ignore format and always return the vCalendar text built by Export,
        /// whichever format is asked for.
        /// </summary>
        public string ExportToString(AppointmentFormat format)
        {
            return Export(Appointments);
        }

        public string ExportToString(Appointment apt, AppointmentFormat format)
        {
            return Export(new[] { apt });
        }

        private static string Export(System.Collections.Generic.IEnumerable<Appointment> list)
        {
            var sb = new StringBuilder();
            sb.Append("BEGIN:VCALENDAR\r\nVERSION:1.0\r\n");
            foreach (Appointment a in list)
            {
                sb.Append("BEGIN:VEVENT\r\n");
                sb.Append("DTSTART:").Append(a.Start.ToString(DateFormat, CultureInfo.InvariantCulture)).Append("\r\n");
                sb.Append("DTEND:").Append(a.End.ToString(DateFormat, CultureInfo.InvariantCulture)).Append("\r\n");
                sb.Append("SUMMARY:").Append(a.Subject).Append("\r\n");
                if (!string.IsNullOrEmpty(a.Description)) sb.Append("DESCRIPTION:").Append(a.Description).Append("\r\n");
                if (!string.IsNullOrEmpty(a.Location)) sb.Append("LOCATION:").Append(a.Location).Append("\r\n");
                sb.Append("END:VEVENT\r\n");
            }
            sb.Append("END:VCALENDAR\r\n");
            return sb.ToString();
        }

        /// <summary>Adds the events of a vCalendar file to the appointments.</summary>
        public void ImportFromVCalendar(string fileName)
        {
            Appointment a = null;
            foreach (string raw in File.ReadAllLines(fileName))
            {
                string line = raw.Trim();
                int colon = line.IndexOf(':');
                string key = colon < 0 ? line : line.Substring(0, colon).Split(';')[0].ToUpperInvariant();
                string value = colon < 0 ? "" : line.Substring(colon + 1);
                if (line.Equals("BEGIN:VEVENT", StringComparison.OrdinalIgnoreCase)) a = new Appointment();
                else if (a == null) continue;
                else if (line.Equals("END:VEVENT", StringComparison.OrdinalIgnoreCase)) { Appointments.Add(a); a = null; }
                else if (key == "DTSTART") a.Start = ParseDate(value);
                else if (key == "DTEND") a.End = ParseDate(value);
                else if (key == "SUMMARY") a.Subject = value;
                else if (key == "DESCRIPTION") a.Description = value;
                else if (key == "LOCATION") a.Location = value;
            }
        }

        private static DateTime ParseDate(string s)
        {
            DateTime d;
            // A trailing Z, which marks UTC in vCalendar, is dropped here, so such times are kept
            // as clock times with no conversion.
            s = s.TrimEnd('Z');
            if (DateTime.TryParseExact(s, DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d;
            if (DateTime.TryParseExact(s, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d;
            return DateTime.MinValue;
        }
    }
}
