// Stand-in for DevExpress.XtraGrid.Views.Base.BaseView (DevExpress.XtraGrid): a view of a
// GridControl; the grid shows the data, the view holds the settings and events.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraGrid.Views.Base
{
    public class BaseView : Component, ISupportInitialize
    {
        private GridControl grid;

        public GridControl GridControl
        {
            get { return grid; }
            set
            {
                if (grid == value) return;
                if (grid != null) { grid.KeyDown -= Grid_KeyDown; grid.MouseDown -= Grid_MouseDown; grid.DoubleClick -= Grid_DoubleClick; grid.Click -= Grid_Click; }
                grid = value;
                if (grid != null) { grid.KeyDown += Grid_KeyDown; grid.MouseDown += Grid_MouseDown; grid.DoubleClick += Grid_DoubleClick; grid.Click += Grid_Click; }
                OnGridControlChanged();
            }
        }

        protected virtual void OnGridControlChanged() { }

        public string Name { get; set; }
        public object Tag { get; set; }
        public string ViewCaption { get; set; }
        public GridLevelNode Level { get; set; } = new GridLevelNode();
        public object DataSource { get { return grid == null ? null : grid.DataSource; } }
        public AppearanceObject AppearancePrint { get; } = new AppearanceObject();

        public event KeyEventHandler KeyDown;
        public event MouseEventHandler MouseDown;
        public event EventHandler DoubleClick;
        public event EventHandler Click;

        private void Grid_KeyDown(object sender, KeyEventArgs e) { if (grid.MainView == this) KeyDown?.Invoke(this, e); }
        private void Grid_MouseDown(object sender, MouseEventArgs e) { if (grid.MainView == this) MouseDown?.Invoke(this, e); }
        private void Grid_DoubleClick(object sender, EventArgs e) { if (grid.MainView == this) DoubleClick?.Invoke(this, e); }
        private void Grid_Click(object sender, EventArgs e) { if (grid.MainView == this) Click?.Invoke(this, e); }

        /// <summary>Called by the grid when its data or main view changes.</summary>
        protected internal virtual void SyncWithGrid() { }

        public virtual void BeginInit() { }
        public virtual void EndInit() { }
        public void BeginDataUpdate() { if (grid != null) grid.BeginUpdate(); }
        public void EndDataUpdate() { if (grid != null) grid.EndUpdate(); }
        public void RefreshData() { if (grid != null) grid.Refresh(); }

        public void ExportToXls(string fileName) { grid.ExportToXls(fileName); }
        public void ExportToPdf(string fileName) { grid.ExportToPdf(fileName); }
        public void ExportToHtml(string fileName) { grid.ExportToHtml(fileName); }
        public void ExportToMht(string fileName) { grid.ExportToMht(fileName); }
        public void ExportToRtf(string fileName) { grid.ExportToRtf(fileName); }
        public void ExportToTxt(string fileName) { grid.ExportToText(fileName); }
        public void ExportToText(string fileName) { grid.ExportToText(fileName); }
    }
}
