// Stand-in for DevExpress.XtraScheduler.DateNavigator (DevExpress.XtraScheduler): a month
// calendar; choosing a date raises EditDateModified.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    public class DateNavigator : MonthCalendar, ISupportInitialize
    {
        public DateNavigator()
        {
            MaxSelectionCount = 1;
            DateSelected += delegate { if (SchedulerControl != null) SchedulerControl.Start = SelectionStart; EditDateModified?.Invoke(this, EventArgs.Empty); };
        }

        /// <summary>The scheduler that shows the chosen date.</summary>
        public SchedulerControl SchedulerControl { get; set; }

        public event EventHandler EditDateModified;

        /// <summary>
        /// AllowBorders and WeekCount are only stored; the MonthCalendar base draws and sizes
        /// itself without them.
        /// </summary>
        public bool AllowBorders { get; set; }
        public int WeekCount { get; set; } = 1;
        public CalendarAppearance CalendarAppearance { get; } = new CalendarAppearance();

        public DateTime DateTime
        {
            get { return SelectionStart; }
            set { SetDate(value); }
        }

        public void GoToNextPage() { SetDate(SelectionStart.AddMonths(1)); }
        public void GoToPrevPage() { SetDate(SelectionStart.AddMonths(-1)); }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
