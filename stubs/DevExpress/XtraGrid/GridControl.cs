// Stand-in for DevExpress.XtraGrid.GridControl (DevExpress.XtraGrid): a DataGridView that shows
// the rows of its DataSource through its MainView's columns, and exports them to files.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class GridControl : DataGridView
    {
        /// <summary>A DataSet without DataMember shows its first table, as the grid of DevExpress does.</summary>
        protected override void OnDataSourceChanged(EventArgs e)
        {
            System.Data.DataSet ds = DataSource as System.Data.DataSet;
            if (ds != null && string.IsNullOrEmpty(DataMember) && ds.Tables.Count > 0) { DataMember = ds.Tables[0].TableName; return; }
            base.OnDataSourceChanged(e);
        }
        private BaseView mainView;
        private int updateCount;

        public GridControl()
        {
            AllowUserToAddRows = false;
            ReadOnly = true;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            LevelTree = new GridLevelNode();
        }

        public BaseView MainView
        {
            get { return mainView; }
            set
            {
                mainView = value;
                if (value != null)
                {
                    value.GridControl = this;
                    if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                    if (DataSource != null) value.SyncWithGrid();
                }
            }
        }

        public BaseView DefaultView { get { return mainView; } }
        public ViewRepositoryCollection ViewCollection { get; } = new ViewRepositoryCollection();
        public GridLevelNode LevelTree { get; private set; }
        public List<RepositoryItem> RepositoryItems { get; } = new List<RepositoryItem>();
        /// <summary>The views of the grid (the MainView shows the rows).</summary>
        public List<BaseView> Views { get; } = new List<BaseView>();
        public bool UseEmbeddedNavigator { get; set; }
        public GridControlNavigator EmbeddedNavigator { get; } = new GridControlNavigator();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();

        public event ViewOperationEventHandler ViewRegistered;

        public void BeginInit() { ((ISupportInitialize)this).BeginInit(); }
        public void EndInit() { ((ISupportInitialize)this).EndInit(); }
        public void BeginUpdate() { updateCount++; SuspendLayout(); }
        public void EndUpdate() { if (updateCount > 0) updateCount--; ResumeLayout(); if (updateCount == 0 && mainView != null) mainView.SyncWithGrid(); }
        public void ForceInitialize() { if (mainView != null) mainView.SyncWithGrid(); }
        public void RefreshDataSource() { Refresh(); }

        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            base.OnDataBindingComplete(e);
            if (mainView != null && updateCount == 0) mainView.SyncWithGrid();
        }

        protected internal void OnViewRegistered(BaseView view)
        {
            ViewRegistered?.Invoke(this, new ViewOperationEventArgs(view));
        }

        public void ExportToXls(string fileName) { ExportDelimited(fileName, "\t"); }
        public void ExportToText(string fileName) { ExportDelimited(fileName, "\t"); }
        public void ExportToRtf(string fileName) { ExportDelimited(fileName, "\t"); }
        public void ExportToPdf(string fileName) { ExportDelimited(fileName, "\t"); }
        public void ExportToHtml(string fileName) { ExportHtml(fileName); }
        public void ExportToMht(string fileName) { ExportHtml(fileName); }

        private IEnumerable<DataGridViewColumn> VisibleColumns()
        {
            List<DataGridViewColumn> list = new List<DataGridViewColumn>();
            foreach (DataGridViewColumn c in Columns) if (c.Visible) list.Add(c);
            list.Sort((a, b) => a.DisplayIndex.CompareTo(b.DisplayIndex));
            return list;
        }

        private void ExportDelimited(string fileName, string separator)
        {
            StringBuilder sb = new StringBuilder();
            List<string> cells = new List<string>();
            foreach (DataGridViewColumn c in VisibleColumns()) cells.Add(c.HeaderText);
            sb.AppendLine(string.Join(separator, cells));
            foreach (DataGridViewRow r in Rows)
            {
                cells.Clear();
                foreach (DataGridViewColumn c in VisibleColumns()) cells.Add(Convert.ToString(r.Cells[c.Index].FormattedValue));
                sb.AppendLine(string.Join(separator, cells));
            }
            File.WriteAllText(fileName, sb.ToString());
        }

        private void ExportHtml(string fileName)
        {
            StringBuilder sb = new StringBuilder("<html><body><table border=\"1\"><tr>");
            foreach (DataGridViewColumn c in VisibleColumns()) sb.Append("<th>").Append(System.Net.WebUtility.HtmlEncode(c.HeaderText)).Append("</th>");
            sb.AppendLine("</tr>");
            foreach (DataGridViewRow r in Rows)
            {
                sb.Append("<tr>");
                foreach (DataGridViewColumn c in VisibleColumns()) sb.Append("<td>").Append(System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells[c.Index].FormattedValue))).Append("</td>");
                sb.AppendLine("</tr>");
            }
            sb.AppendLine("</table></body></html>");
            File.WriteAllText(fileName, sb.ToString());
        }
    }
}
