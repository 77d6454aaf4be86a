// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup (DevExpress.XtraEditors):
// the Properties of a RadioGroup (its choices and how many columns they take).
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemRadioGroup : RepositoryItem
    {
        private int columns;

        public RepositoryItemRadioGroup() { Items = new RadioGroupItemCollection(); }

        public RadioGroupItemCollection Items { get; private set; }
        public int Columns { get { return columns; } set { columns = value; OnPropertiesChanged(); } }
    }
}
