// Stand-in for DevExpress.XtraGrid.GridControl (DevExpress.XtraGrid): a DataGridView that shows
// the rows of its DataSource through its MainView's columns, and exports them to files (an Excel
// worksheet, PDF, RTF, HTML or tab-separated text).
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
            // Rows start read-only here, while a DevExpress grid lets its cells be edited unless
            // its view's options forbid it.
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
        /// <summary>
        /// The flag and the navigator are only stored, and the navigator is never added to the
        /// grid, so no record navigator appears; DevExpress shows it under the rows when the flag
        /// is true.
        /// </summary>
        public bool UseEmbeddedNavigator { get; set; }
        public GridControlNavigator EmbeddedNavigator { get; } = new GridControlNavigator();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();

        public event ViewOperationEventHandler ViewRegistered;

        public void BeginInit() { ((ISupportInitialize)this).BeginInit(); }
        public void EndInit() { ((ISupportInitialize)this).EndInit(); }
        public void BeginUpdate() { updateCount++; SuspendLayout(); }
        public void EndUpdate() { if (updateCount > 0) updateCount--; ResumeLayout(); if (updateCount == 0 && mainView != null) mainView.SyncWithGrid(); }
        public void ForceInitialize() { if (mainView != null) mainView.SyncWithGrid(); }
        /// <summary>
        /// Only repaints the control, while the DevExpress grid re-reads its data source here.
        /// </summary>
        public void RefreshDataSource() { Refresh(); }

        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            base.OnDataBindingComplete(e);
            if (mainView != null && updateCount == 0) mainView.SyncWithGrid();
        }

        /// <summary>A click on a row's header focuses that row, as the grid of DevExpress does.</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            HitTestInfo h = HitTest(e.X, e.Y);
            if (h.Type == DataGridViewHitTestType.RowHeader && e.Button == MouseButtons.Left && mainView is ColumnView) ((ColumnView)mainView).FocusedRowHandle = h.RowIndex;
        }

        protected internal void OnViewRegistered(BaseView view)
        {
            ViewRegistered?.Invoke(this, new ViewOperationEventArgs(view));
        }

        /// <summary>
        /// Writes an old BIFF2 worksheet of the shown texts and parsed numbers, without the grid's
        /// formatting that DevExpress exports.
        /// </summary>
        public void ExportToXls(string fileName) { ExportXls(fileName); }
        public void ExportToText(string fileName) { ExportDelimited(fileName, "\t"); }
        public void ExportToRtf(string fileName) { ExportRtf(fileName); }
        public void ExportToPdf(string fileName) { ExportPdf(fileName); }
        public void ExportToHtml(string fileName) { ExportHtml(fileName); }
        /// <summary>
        /// Writes the same plain HTML table as ExportToHtml, not the MIME web archive DevExpress
        /// writes for MHT.
        /// </summary>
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

        /// <summary>The header line and the rows' shown texts, in the columns' shown order.</summary>
        private List<string[]> Lines()
        {
            List<string[]> lines = new List<string[]>();
            List<DataGridViewColumn> cols = new List<DataGridViewColumn>(VisibleColumns());
            lines.Add(cols.ConvertAll(c => c.HeaderText).ToArray());
            foreach (DataGridViewRow r in Rows) lines.Add(cols.ConvertAll(c => Convert.ToString(r.Cells[c.Index].FormattedValue)).ToArray());
            return lines;
        }

        /// <summary>An Excel worksheet (BIFF2 records: BOF, a LABEL or NUMBER per cell, EOF).</summary>
        private void ExportXls(string fileName)
        {
            Encoding latin = Encoding.GetEncoding(1252);
            using (BinaryWriter w = new BinaryWriter(File.Create(fileName)))
            {
                w.Write((ushort)0x0009); w.Write((ushort)4); w.Write((ushort)2); w.Write((ushort)0x10);
                List<string[]> lines = Lines();
                for (int r = 0; r < lines.Count; r++)
                    for (int c = 0; c < lines[r].Length; c++)
                    {
                        double d = 0;
                        bool number = r > 0 && double.TryParse(lines[r][c], System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, out d);
                        // Texts are cut to 255 characters, the most one LABEL record's length byte
                        // can hold.
                        byte[] text = latin.GetBytes(lines[r][c].Length > 255 ? lines[r][c].Substring(0, 255) : lines[r][c]);
                        w.Write((ushort)(number ? 0x0003 : 0x0004)); w.Write((ushort)(number ? 15 : 8 + text.Length));
                        w.Write((ushort)r); w.Write((ushort)c); w.Write(new byte[3]);
                        if (number) w.Write(d); else { w.Write((byte)text.Length); w.Write(text); }
                    }
                w.Write((ushort)0x000A); w.Write((ushort)0);
            }
        }

        /// <summary>A Rich Text document with the rows as a table.</summary>
        private void ExportRtf(string fileName)
        {
            StringBuilder sb = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs18 ");
            foreach (string[] line in Lines())
            {
                sb.Append(@"\trowd\trgaph60");
                for (int c = 1; c <= line.Length; c++) sb.Append(@"\clbrdrt\brdrs\clbrdrb\brdrs\clbrdrl\brdrs\clbrdrr\brdrs\cellx").Append(c * 1800);
                foreach (string cell in line)
                {
                    sb.Append(@"\pard\intbl ");
                    foreach (char ch in cell) sb.Append(ch == '\\' || ch == '{' || ch == '}' ? "\\" + ch : ch > 127 ? @"\u" + (int)ch + "?" : ch.ToString());
                    sb.Append(@"\cell ");
                }
                sb.AppendLine(@"\row");
            }
            sb.Append("}");
            File.WriteAllText(fileName, sb.ToString(), Encoding.ASCII);
        }

        /// <summary>A PDF document: the rows as lines of text in columns (Courier, A4 landscape, 40 lines a page).</summary>
        private void ExportPdf(string fileName)
        {
            List<string[]> lines = Lines();
            int[] widths = new int[lines[0].Length];
            foreach (string[] line in lines) for (int c = 0; c < line.Length; c++) widths[c] = Math.Max(widths[c], Math.Min(line[c].Length, 30));
            List<string> pages = new List<string>();
            for (int first = 0; first < lines.Count; first += 40)
            {
                StringBuilder page = new StringBuilder("BT /F1 8 Tf 30 565 Td 10 TL\n");
                for (int i = first; i < Math.Min(first + 40, lines.Count); i++)
                {
                    StringBuilder text = new StringBuilder();
                    // Each cell is cut to 30 characters, so longer texts are lost in the PDF,
                    // which DevExpress lays out in full.
                    for (int c = 0; c < lines[i].Length; c++) { string t = lines[i][c].Length > 30 ? lines[i][c].Substring(0, 30) : lines[i][c]; text.Append(t.PadRight(widths[c] + 2)); }
                    page.Append("(").Append(text.ToString().TrimEnd().Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)")).Append(") Tj T*\n");
                }
                pages.Add(page.Append("ET").ToString());
            }
            List<string> objects = new List<string> { "<< /Type /Catalog /Pages 2 0 R >>", null, "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" };
            List<string> kids = new List<string>();
            foreach (string content in pages)
            {
                objects.Add("<< /Length " + Encoding.GetEncoding(1252).GetByteCount(content) + " >>\nstream\n" + content + "\nendstream");
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 842 595] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (objects.Count) + " 0 R >>");
                kids.Add(objects.Count + " 0 R");
            }
            objects[1] = "<< /Type /Pages /Kids [" + string.Join(" ", kids) + "] /Count " + kids.Count + " >>";
            using (MemoryStream ms = new MemoryStream())
            {
                Encoding enc = Encoding.GetEncoding(1252);
                Action<string> put = t => { byte[] b = enc.GetBytes(t); ms.Write(b, 0, b.Length); };
                put("%PDF-1.4\n");
                List<long> offsets = new List<long>();
                for (int i = 0; i < objects.Count; i++) { offsets.Add(ms.Position); put((i + 1) + " 0 obj\n" + objects[i] + "\nendobj\n"); }
                long xref = ms.Position;
                put("xref\n0 " + (objects.Count + 1) + "\n0000000000 65535 f \n");
                foreach (long o in offsets) put(o.ToString("D10") + " 00000 n \n");
                put("trailer\n<< /Size " + (objects.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
                File.WriteAllBytes(fileName, ms.ToArray());
            }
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
