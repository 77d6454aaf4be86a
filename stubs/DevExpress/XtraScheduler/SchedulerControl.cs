// Stand-in for DevExpress.XtraScheduler.SchedulerControl (DevExpress.XtraScheduler): shows the
// storage's appointments of the active view's period (day, work week, week, month or
// timeline) from Start, as a list. A double click on the list's empty part (or New Appointment on
// its menu) creates an appointment in the appointment form, on a row edits it; Delete removes
// the selected ones.
using System;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Unlike the DevExpress SchedulerControl, which draws the active view as a calendar, this stub
    /// is a ListView that shows one row per appointment falling in the view's period.
    /// </summary>
    public class SchedulerControl : ListView
    {
        private SchedulerViewType viewType = SchedulerViewType.Day;
        private DateTime start = DateTime.Today;
        private SchedulerStorage storage;

        public SchedulerControl()
        {
            View = System.Windows.Forms.View.Details;
            FullRowSelect = true;
            Columns.Add("Start", 130);
            Columns.Add("End", 130);
            Columns.Add("Subject", 200);
            Columns.Add("Location", 120);
            // ActiveView here is a plain SchedulerViewBase that never changes and is none of the
            // Views objects, whereas in DevExpress it is the view object matching ActiveViewType.
            ActiveView = new SchedulerViewBase(this);
            Views = new SchedulerViewRepository(this);
            for (int i = 0; i < 16; i++) SmallImages.Images.Add(new System.Drawing.Bitmap(16, 16));
            ContextMenuStrip = new ContextMenuStrip();
            ContextMenuStrip.Items.Add("New Appointment", null, (s, e) => EditAppointment(null));
            ContextMenuStrip.Items.Add("Delete", null, (s, e) => DeleteSelected());
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            ListViewItem hit = GetItemAt(e.X, e.Y);
            EditAppointment(hit == null ? null : (Appointment)hit.Tag);
        }

        /// <summary>A click on the list's empty part is a click on the scheduler too (a ListView raises none).</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button == MouseButtons.Left && GetItemAt(e.X, e.Y) == null) OnClick(EventArgs.Empty);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.KeyCode == Keys.Delete) DeleteSelected();
        }

        /// <summary>Opens the appointment form on apt, or on a new appointment at the first day shown.</summary>
        public void EditAppointment(Appointment apt)
        {
            if (storage == null) return;
            bool isNew = apt == null;
            if (isNew) apt = new Appointment(start.AddHours(9), start.AddHours(10), "");
            using (var form = new AppointmentForm(apt))
            {
                if (form.ShowDialog(FindForm()) != DialogResult.OK) return;
            }
            if (isNew) storage.Appointments.Add(apt); else storage.RaiseChanged(apt);
        }

        private void DeleteSelected()
        {
            foreach (Appointment a in SelectedAppointments) storage?.Appointments.Remove(a);
        }

        public SchedulerViewRepository Views { get; private set; }
        public DayView DayView { get { return Views.DayView; } }
        public WorkDaysCollection WorkDays { get; } = new WorkDaysCollection();
        /// <summary>The scheduler's small images (blank placeholders).</summary>
        public ImageList SmallImages { get; } = new ImageList();
        public object MenuManager { get; set; }

        /// <summary>The appointments of the selected rows.</summary>
        public System.Collections.Generic.List<Appointment> SelectedAppointments
        {
            get
            {
                var list = new System.Collections.Generic.List<Appointment>();
                foreach (ListViewItem item in SelectedItems) list.Add((Appointment)item.Tag);
                return list;
            }
        }

        /// <summary>The start of the first selected appointment, else the first day shown.</summary>
        public DateTime SelectionStart
        {
            get { return SelectedItems.Count > 0 ? ((Appointment)SelectedItems[0].Tag).Start : start; }
        }

        public event EventHandler ActiveViewChanged;

        public SchedulerViewBase ActiveView { get; private set; }
        public TimeOfDayInterval WorkTime { get; set; }
        public AppearanceObject AppearanceDayHeader { get; } = new AppearanceObject();

        public SchedulerViewType ActiveViewType
        {
            get { return viewType; }
            set { if (viewType == value) return; viewType = value; Fill(); ActiveViewChanged?.Invoke(this, EventArgs.Empty); }
        }

        public DateTime Start { get { return start; } set { start = value.Date; Fill(); } }

        public SchedulerStorage Storage
        {
            get { return storage; }
            set
            {
                if (storage != null) { storage.AppointmentsInserted -= Refill; storage.AppointmentsChanged -= Refill; storage.AppointmentsDeleted -= Refill; storage.Reloaded -= Refill; }
                storage = value;
                if (storage != null) { storage.AppointmentsInserted += Refill; storage.AppointmentsChanged += Refill; storage.AppointmentsDeleted += Refill; storage.Reloaded += Refill; }
                Fill();
            }
        }

        public void GoToToday() { Start = DateTime.Today; }

        private void Refill(object sender, EventArgs e) { Fill(); }

        private void Fill()
        {
            Items.Clear();
            if (storage == null) return;
            DateTime from = start, to;
            // The period lengths are fixed here: the work week is five days from Start whatever
            // weekday Start falls on, and the month is one calendar month. Neither the Views
            // settings nor WorkDays are read, whereas DevExpress builds the work week from the
            // working days.
            switch (viewType)
            {
                case SchedulerViewType.Day: to = from.AddDays(1); break;
                case SchedulerViewType.WorkWeek: to = from.AddDays(5); break;
                case SchedulerViewType.Month: to = from.AddMonths(1); break;
                case SchedulerViewType.Timeline: to = from.AddDays(14); break;
                case SchedulerViewType.Year: to = from.AddYears(1); break;
                default: to = from.AddDays(7); break;
            }
            foreach (Appointment a in storage.Appointments)
            {
                if (a.End < from || a.Start >= to) continue;
                var item = new ListViewItem(new[] { a.Start.ToString("g"), a.End.ToString("g"), a.Subject, a.Location }) { Tag = a };
                var colored = storage.Appointments as SchedulerStorageAppointments;
                if (colored != null) { item.ForeColor = colored.GetAppointmentColor(a); item.BackColor = colored.GetAppointmentBackground(a); }
                Items.Add(item);
            }
        }
    }
}
