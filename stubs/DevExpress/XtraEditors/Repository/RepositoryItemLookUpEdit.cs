// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit (DevExpress.XtraEditors):
// the Properties of a LookUpEdit (data source, display and value members, columns).
using System.Data;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemLookUpEdit : RepositoryItemButtonEdit
    {
        private object dataSource;
        private string displayMember = "", valueMember = "";
        private int dropDownRows = 7;

        public RepositoryItemLookUpEdit() { Columns = new LookUpColumnInfoCollection(); }

        public object DataSource { get { return dataSource; } set { dataSource = value; OnPropertiesChanged(); } }
        public string DisplayMember { get { return displayMember; } set { displayMember = value ?? ""; OnPropertiesChanged(); } }
        public string ValueMember { get { return valueMember; } set { valueMember = value ?? ""; OnPropertiesChanged(); } }
        public string KeyMember { get; set; } = "";
        public int DropDownRows { get { return dropDownRows; } set { dropDownRows = value; OnPropertiesChanged(); } }
        public LookUpColumnInfoCollection Columns { get; private set; }
        public bool ShowHeader { get; set; } = true;
        public bool ShowFooter { get; set; } = true;
        public int PopupWidth { get; set; }
        public bool ImmediatePopup { get; set; }
        public bool AutoExpandAllNodes { get; set; }
        public int SortColumnIndex { get; set; }
        /// <summary>The view the drop-down shows its rows in (stored).</summary>
        public object View { get; set; }

        /// <summary>The value of field fieldName in row rowIndex of the data source.</summary>
        public object GetDataSourceValue(string fieldName, int rowIndex)
        {
            DataView view = dataSource as DataView ?? (dataSource as DataTable)?.DefaultView;
            if (view == null || rowIndex < 0 || rowIndex >= view.Count) return null;
            return view[rowIndex][fieldName];
        }
    }
}
