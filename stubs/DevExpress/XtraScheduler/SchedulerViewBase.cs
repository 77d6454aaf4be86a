// Stand-in for DevExpress.XtraScheduler.SchedulerViewBase (DevExpress.XtraScheduler): the
// active view of a SchedulerControl.
using System;

namespace DevExpress.XtraScheduler
{
    public class SchedulerViewBase
    {
        private readonly SchedulerControl control;
        internal SchedulerViewBase(SchedulerControl control) { this.control = control; }

        /// <summary>
        /// These flags are only stored: EditAppointment and the list here never check them.
        /// </summary>
        public bool AllowAppointmentCreate { get; set; } = true;
        public bool AllowAppointmentResize { get; set; } = true;

        public void GoToToday() { control.Start = DateTime.Today; }
    }
}
