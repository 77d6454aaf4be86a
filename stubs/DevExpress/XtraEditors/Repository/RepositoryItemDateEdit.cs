// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemDateEdit (DevExpress.XtraEditors):
// the Properties of a DateEdit.
using System;
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemDateEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemDateEdit() { CalendarTimeProperties = new RepositoryItemTextEdit(); }

        public RepositoryItemTextEdit CalendarTimeProperties { get; private set; }
        /// <summary>
        /// The DateEdit stub never reads MinValue or MaxValue, so unlike in DevExpress they don't
        /// limit the dates that can be picked.
        /// </summary>
        public DateTime MinValue { get; set; } = DateTime.MinValue;
        public DateTime MaxValue { get; set; } = DateTime.MinValue;
        public bool ShowToday { get; set; } = true;
        public bool ShowClear { get; set; } = true;
        public DefaultBoolean VistaDisplayMode { get; set; }
        public DefaultBoolean VistaEditTime { get; set; }
        // Set by the program's date editors on these Properties (stored).
        public string CustomFormat { get; set; }
        public object PickDate { get; set; }
        public string EditMask { get { return Mask.EditMask; } set { Mask.EditMask = value; OnPropertiesChanged(); } }
    }
}
