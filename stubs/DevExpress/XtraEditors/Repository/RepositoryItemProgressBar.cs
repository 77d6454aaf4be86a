// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemProgressBar (DevExpress.XtraEditors):
// the Properties of a ProgressBarControl (range; look settings stored).
using System.Drawing;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemProgressBar : RepositoryItem
    {
        private int minimum, maximum = 100, step = 10;

        public int Minimum { get { return minimum; } set { minimum = value; OnPropertiesChanged(); } }
        public int Maximum { get { return maximum; } set { maximum = value; OnPropertiesChanged(); } }
        public int Step { get { return step; } set { step = value; OnPropertiesChanged(); } }
        /// <summary>
        /// Stored only, as are those below; DevExpress draws the position as text.
        /// </summary>
        public bool ShowTitle { get; set; }
        public bool PercentView { get; set; } = true;
        public Color StartColor { get; set; }
        public Color EndColor { get; set; }
        public Color ProgressColor { get; set; }
    }
}
