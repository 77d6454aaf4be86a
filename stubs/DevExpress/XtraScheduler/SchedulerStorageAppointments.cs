// Stand-in for DevExpress.XtraScheduler.SchedulerStorageAppointments (DevExpress.XtraScheduler):
// a SchedulerStorage's appointments, with the text and background colour each one is shown in.
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Colours are kept per appointment in two dictionaries; setting again replaces the old colour,
    /// and an appointment never set reads Color.Empty.
    /// </summary>
    public class SchedulerStorageAppointments : AppointmentStorage
    {
        private readonly Dictionary<Appointment, Color> colors = new Dictionary<Appointment, Color>();
        private readonly Dictionary<Appointment, Color> backgrounds = new Dictionary<Appointment, Color>();

        internal SchedulerStorageAppointments(SchedulerStorage owner) : base(owner) { }

        public void SetAppointmentColor(Appointment apt, Color color) { colors[apt] = color; }
        public void SetAppointmentBackground(Appointment apt, Color color) { backgrounds[apt] = color; }

        internal Color GetAppointmentColor(Appointment apt) { Color c; return colors.TryGetValue(apt, out c) ? c : Color.Empty; }
        internal Color GetAppointmentBackground(Appointment apt) { Color c; return backgrounds.TryGetValue(apt, out c) ? c : Color.Empty; }
    }
}
