using System;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace Landevel.UI
{
    /// <summary>
    /// DevExpress LookUpEdit filled from a DataTable (Populate, FillData, FillFromInternalData):
    /// it shows one column and gives back another as Value/SelectedValue.
    /// </summary>
    public class XpLookUpComboBox : LookUpEdit
    {
        public XpLookUpComboBox()
        {
            LookUpView = new XpLookUpView(this);
        }

        /// <summary>
        /// Gives the table of the program's own (internal) data named by FillFromInternalData;
        /// set by the program at start.
        /// </summary>
        public static Func<object, DataTable> InternalDataSource { get; set; }

        public XpLookUpView LookUpView { get; private set; }

        /// <summary>The value of the selected row (0 when nothing is selected).</summary>
        public object Value
        {
            get { return EditValue ?? 0; }
            set { EditValue = value; }
        }

        /// <summary>The shown text and value of the selected row (null when none).</summary>
        public new XpLookUpItem SelectedItem
        {
            get { return SelectedIndex < 0 ? null : new XpLookUpItem(GetItemText(base.SelectedItem), EditValue); }
        }

        /// <summary>The code of the selected row: its value.</summary>
        public object SelectedCode
        {
            get { return EditValue; }
            set { EditValue = value; }
        }

        /// <summary>
        /// Shows the rows of table: displayMember (default: the second column, or the only one)
        /// is shown, valueMember (default: the first column) is the value.
        /// </summary>
        public void Populate(DataTable table, string displayMember = null, string valueMember = null, bool keepValue = false)
        {
            object old = EditValue;
            if (table != null)
            {
                if (string.IsNullOrEmpty(valueMember)) valueMember = table.Columns[0].ColumnName;
                if (string.IsNullOrEmpty(displayMember)) displayMember = table.Columns[table.Columns.Count > 1 ? 1 : 0].ColumnName;
            }
            Properties.DisplayMember = displayMember ?? "";
            Properties.ValueMember = valueMember ?? "";
            Properties.DataSource = table;
            if (keepValue) EditValue = old;
        }

        /// <summary>Shows the rows of table, valueMember being the value and displayMember shown.</summary>
        public void FillData(DataTable table, string valueMember, string displayMember, bool addEmptyRow = false, bool sorted = false, object fillType = null)
        {
            if (table != null && sorted) table.DefaultView.Sort = displayMember;
            Populate(table, displayMember, valueMember);
        }

        /// <summary>
        /// Shows the rows of one of the program's own tables (from InternalDataSource).
        /// </summary>
        public void FillFromInternalData(object table, bool addEmptyRow, bool sorted, string displayMember, string valueMember = null)
        {
            DataTable data = InternalDataSource == null ? null : InternalDataSource(table);
            FillData(data, string.IsNullOrEmpty(valueMember) ? displayMember : valueMember, displayMember, addEmptyRow, sorted);
        }

        /// <summary>Binds the list to the table BindDataMember of a DataSet DataSource.</summary>
        public void Fill()
        {
            DataSet ds = DataSource as DataSet;
            if (ds != null && ds.Tables.Contains(BindDataMember))
                Populate(ds.Tables[BindDataMember], DisplayMember, ValueMember);
        }

        #region Settings the screens set (stored)

        public string NullText { get { return Properties.NullText; } set { Properties.NullText = value; } }
        public int EditWidth { get; set; }
        public bool HideColumns { get; set; }
        public bool IsDirty { get; set; }
        public bool RefreshLookUpList { get; set; }
        public bool SelectLookUpOnKeyAndClick { get; set; }
        public bool SetTextOnSelecting { get; set; }
        public bool ShowPopupShadow { get; set; }
        public bool ReadOnly { get; set; }
        public bool ReflectionControl { get; set; }
        public string CodeMember { get; set; }
        public object CurLookUpEdit { get; set; }
        public string BindField { get; set; }
        public string BindDataMember { get; set; }
        public object Provider { get; set; }
        public object DBNotNullValue { get; set; }
        public XpUpDown PrefixUpDown { get; set; }

        #endregion
    }
}
