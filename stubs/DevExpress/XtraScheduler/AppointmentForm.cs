// Stand-in for DevExpress.XtraScheduler.UI.AppointmentForm (DevExpress.XtraScheduler): the form
// an appointment is entered in (subject, location, start, end, all day, description).
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Only subject, location, start, end, all day and description are edited here, while the
    /// library's form also offers label, status, reminder, resources and recurrence, and is built
    /// from the scheduler control as well as the appointment.
    /// </summary>
    public class AppointmentForm : Form
    {
        private readonly Appointment apt;
        private readonly TextBox subject = new TextBox(), location = new TextBox(), description = new TextBox { Multiline = true, Height = 60 };
        private readonly DateTimePicker start = new DateTimePicker(), end = new DateTimePicker();
        private readonly CheckBox allDay = new CheckBox { Text = "All day" };

        public AppointmentForm(Appointment apt)
        {
            this.apt = apt;
            Text = "Appointment";
            FormBorderStyle = FormBorderStyle.FixedDialog;
            ClientSize = new Size(380, 250);
            foreach (var p in new[] { start, end }) { p.Format = DateTimePickerFormat.Custom; p.CustomFormat = "dd-MMM-yyyy HH:mm"; }
            subject.Text = apt.Subject; location.Text = apt.Location; description.Text = apt.Description;
            start.Value = apt.Start; end.Value = apt.End; allDay.Checked = apt.AllDay;
            int y = 10;
            foreach (var row in new Tuple<string, Control>[] { Tuple.Create("Subject:", (Control)subject), Tuple.Create("Location:", (Control)location),
                Tuple.Create("Start:", (Control)start), Tuple.Create("End:", (Control)end), Tuple.Create("", (Control)allDay), Tuple.Create("Description:", (Control)description) })
            {
                Controls.Add(new Label { Text = row.Item1, Left = 10, Top = y + 3, Width = 80 });
                row.Item2.Left = 95; row.Item2.Top = y; row.Item2.Width = 270;
                Controls.Add(row.Item2);
                y += row.Item2.Height + 8;
            }
            var ok = new Button { Text = "OK", Left = 205, Top = y, DialogResult = DialogResult.OK };
            var cancel = new Button { Text = "Cancel", Left = 290, Top = y, DialogResult = DialogResult.Cancel };
            Controls.Add(ok); Controls.Add(cancel);
            AcceptButton = ok; CancelButton = cancel;
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            base.OnFormClosing(e);
            if (DialogResult != DialogResult.OK) return;
            if (end.Value < start.Value) { MessageBox.Show("The end comes before the start.", Text); e.Cancel = true; return; }
            apt.Subject = subject.Text; apt.Location = location.Text; apt.Description = description.Text;
            apt.Start = start.Value; apt.End = end.Value; apt.AllDay = allDay.Checked;
        }
    }
}
