using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace Landevel.UI
{
    /// <summary>
    /// ComboBox with the VB6 list members (ItemData, ListIndex, AddItem, AddItems,
    /// FillFromQuery), DevExpress-style Properties (Items, Sorted, TextEditStyle, DropDownRows,
    /// NullText) and a PrefixUpDown navigator.
    /// </summary>
    public class XpComboBox : ComboBox, System.ComponentModel.ISupportInitialize
    {
        /// <summary>Designer batch initialisation (nothing to defer).</summary>
        public void BeginInit() { }
        public void EndInit() { }

        private readonly RepositoryItemComboBox properties = new RepositoryItemComboBox();
        private XpUpDown prefixUpDown;

        public XpComboBox()
        {
            properties.Items.Bind(base.Items);
            properties.PropertiesChanged += delegate
            {
                Sorted = properties.Sorted;
                DropDownStyle = properties.TextEditStyle == TextEditStyles.Standard ? System.Windows.Forms.ComboBoxStyle.DropDown : System.Windows.Forms.ComboBoxStyle.DropDownList;
                if (properties.DropDownRows > 0) MaxDropDownItems = properties.DropDownRows;
            };
            SelListArrowColors = new XpComboArrowColors();
        }

        public event ProcessTabKeyEventHandler ProcessTabKey;
        public delegate void ProcessTabKeyEventHandler(bool forward);

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemComboBox Properties { get { return properties; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public XpComboArrowColors SelListArrowColors { get; private set; }

        /// <summary>The navigator beside the field; it moves the focus from this field.</summary>
        public XpUpDown PrefixUpDown
        {
            get { return prefixUpDown; }
            set { prefixUpDown = value; if (value != null) value.Owner = this; }
        }

        /// <summary>
        /// The data of the selected entry (null when none is selected). Setting it selects the
        /// entry that holds that data, or clears the selection.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object ItemData
        {
            get
            {
                XpComboItem item = SelectedItem as XpComboItem;
                return item == null ? null : item.ItemData;
            }
            set { SelectedIndex = IndexOfItemData(value); }
        }

        /// <summary>The ItemData of the selected entry (the bound column's value).</summary>
        [Browsable(false)]
        public object BoundColumnValue { get { return ItemData; } }

        /// <summary>VB6 name of SelectedIndex.</summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int ListIndex
        {
            get { return SelectedIndex; }
            set { SelectedIndex = value; }
        }

        /// <summary>Adds an entry showing text that keeps itemData.</summary>
        public void AddItem(string text, object itemData = null)
        {
            Items.Add(new XpComboItem(text, itemData));
        }

        /// <summary>
        /// Adds the entries of a list "data,text##data,text##..."; an entry without a comma is
        /// text alone.
        /// </summary>
        public void AddItems(string list)
        {
            if (string.IsNullOrEmpty(list)) return;
            foreach (string entry in list.Split(new[] { "##" }, StringSplitOptions.RemoveEmptyEntries))
            {
                int comma = entry.IndexOf(',');
                if (comma < 0) AddItem(entry);
                else AddItem(entry.Substring(comma + 1), entry.Substring(0, comma));
            }
        }

        /// <summary>
        /// Replaces the entries with the rows of the query: the first column is the entry's
        /// data, the second its text (a one-column query gives text alone). The connection is an
        /// open IDbConnection or an ADODB-style connection (Execute giving a recordset).
        /// </summary>
        public void FillFromQuery(object connection, string sql)
        {
            BeginUpdate();
            try
            {
                Items.Clear();
                IDbConnection db = connection as IDbConnection;
                if (db != null)
                {
                    using (IDbCommand cmd = db.CreateCommand())
                    {
                        cmd.CommandText = sql;
                        using (IDataReader r = cmd.ExecuteReader())
                            while (r.Read())
                                AddRow(r.FieldCount, r.GetValue(0), r.FieldCount > 1 ? r.GetValue(1) : null);
                    }
                }
                else
                {
                    dynamic rs = ((dynamic)connection).Execute(sql);
                    while (!(bool)rs.EOF)
                    {
                        int count = (int)rs.Fields.Count;
                        AddRow(count, rs.Fields[0].Value, count > 1 ? rs.Fields[1].Value : null);
                        rs.MoveNext();
                    }
                    rs.Close();
                }
            }
            finally
            {
                EndUpdate();
            }
        }

        private void AddRow(int fieldCount, object first, object second)
        {
            if (fieldCount > 1) AddItem(Convert.ToString(second), first);
            else AddItem(Convert.ToString(first));
        }

        /// <summary>Removes every entry and the text.</summary>
        public void Clear()
        {
            Items.Clear();
            Text = "";
        }

        private int IndexOfItemData(object data)
        {
            if (data == null || data is DBNull) return -1;
            for (int i = 0; i < Items.Count; i++)
            {
                XpComboItem item = Items[i] as XpComboItem;
                if (item != null && item.ItemData != null && Convert.ToString(item.ItemData) == Convert.ToString(data))
                    return i;
            }
            return -1;
        }

        protected virtual void OnProcessTabKey(bool forward)
        {
            ProcessTabKey?.Invoke(forward);
        }

        /// <summary>Tab is taken only while a ProcessTabKey handler is attached.</summary>
        protected override bool ProcessDialogKey(Keys keyData)
        {
            if ((keyData == Keys.Tab || keyData == (Keys.Tab | Keys.Shift)) && ProcessTabKey != null)
            {
                OnProcessTabKey(keyData == Keys.Tab);
                return true;
            }
            return base.ProcessDialogKey(keyData);
        }

        #region Designer settings (look and data-binding settings the screens set; stored)

        public Color ArrowColor { get; set; }
        public Color BorderColor { get; set; }
        public Color FocusedColor { get; set; }
        public Color LostFocusColor { get; set; }
        public Color TypingColor { get; set; }
        public bool TallyBorder { get; set; }
        public string BoundColumn { get; set; } = "";
        public string RowSourceColumn { get; set; } = "";
        public string DataFilter { get; set; } = "";
        public bool DeepSearch { get; set; }
        public bool Required { get; set; }
        public int Indent { get; set; }
        public string FormatString { get; set; } = "";
        public string ListProperty { get; set; } = "";
        public string MasterTableName { get; set; }
        public string VoucherName { get; set; }
        public object Component { get; set; }
        public object Action { get; set; }
        public object LookUpType { get; set; }

        #endregion
    }
}
