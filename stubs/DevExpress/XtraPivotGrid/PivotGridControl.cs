// Stand-in for DevExpress.XtraPivotGrid.PivotGridControl (DevExpress.XtraPivotGrid): a
// DataGridView that shows its DataSource summed by the fields in the row area (one line per
// distinct combination) across the values of the column-area fields, one column per data-area
// field. Filter-area fields are not shown. Without row, column or data fields it shows the rows
// as they are. Its layout (column order, width and visibility) is saved to and restored from XML.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;

namespace DevExpress.XtraPivotGrid
{
    /// <summary>
    /// Unlike the DevExpress control, which draws nested column headers, this stub is a
    /// DataGridView showing one flat table of sums, with column-area values joined into the header
    /// text.
    /// </summary>
    public class PivotGridControl : DataGridView
    {
        private object dataSource;

        public PivotGridControl()
        {
            AllowUserToAddRows = false;
            ReadOnly = true;
            Fields = new PivotGridFieldCollection(this);
            OptionsCustomization = new PivotGridOptionsCustomization(this);
            OptionsPrint = new PivotGridOptionsPrint();
        }

        public PivotGridOptionsCustomization OptionsCustomization { get; private set; }
        public PivotGridOptionsPrint OptionsPrint { get; private set; }

        public void BeginUpdate()
        {
            SuspendLayout();
        }

        public void EndUpdate()
        {
            ResumeLayout();
        }

        /// <summary>
        /// Only column names, display order, width and visibility are written, in this stub's own
        /// elements, so these files do not match DevExpress layout XML, which also keeps each
        /// field's area.
        /// </summary>
        public void SaveLayoutToXml(string xmlFile)
        {
            XElement root = new XElement("PivotGridLayout");
            foreach (DataGridViewColumn c in Columns)
                root.Add(new XElement("Field",
                    new XAttribute("Name", c.Name),
                    new XAttribute("Index", c.DisplayIndex),
                    new XAttribute("Width", c.Width),
                    new XAttribute("Visible", c.Visible)));
            root.Save(xmlFile);
        }

        public void RestoreLayoutFromXml(string xmlFile)
        {
            XElement root = XElement.Load(xmlFile);
            foreach (XElement f in root.Elements("Field"))
            {
                DataGridViewColumn c = Columns[(string)f.Attribute("Name")];
                if (c == null) continue;
                c.DisplayIndex = (int)f.Attribute("Index");
                c.Width = (int)f.Attribute("Width");
                c.Visible = (bool)f.Attribute("Visible");
            }
        }

        public PivotGridFieldCollection Fields { get; private set; }

        public new object DataSource
        {
            get { return dataSource; }
            set
            {
                dataSource = value;
                DataTable t = SourceTable();
                if (t != null)
                    foreach (DataColumn c in t.Columns)
                        if (Fields[c.ColumnName] == null) { PivotGridField f = new PivotGridField(c.ColumnName, PivotArea.FilterArea); f.Owner = this; Fields.Add(f); }
                RefreshData();
            }
        }

        private DataTable SourceTable()
        {
            if (dataSource is DataTable) return (DataTable)dataSource;
            if (dataSource is DataView) return ((DataView)dataSource).ToTable();
            return null;
        }

        private List<PivotGridField> InArea(PivotArea area, DataTable t)
        {
            return Fields.Where(f => f.Area == area && t.Columns.Contains(f.FieldName)).OrderBy(f => f.AreaIndex).ToList();
        }

        public void RefreshData()
        {
            DataTable t = SourceTable();
            // Only a DataTable or DataView is pivoted; any other source is bound as it is, unlike
            // DevExpress, which also pivots lists.
            if (t == null) { base.DataSource = dataSource; return; }
            List<PivotGridField> rows = InArea(PivotArea.RowArea, t), cols = InArea(PivotArea.ColumnArea, t), data = InArea(PivotArea.DataArea, t);
            if (rows.Count + cols.Count + data.Count == 0) { base.DataSource = t; return; }

            DataTable result = new DataTable();
            foreach (PivotGridField f in rows) result.Columns.Add(f.Caption ?? f.FieldName, typeof(string));
            Func<DataRow, List<PivotGridField>, string> key = (r, fs) => string.Join(" | ", fs.Select(f => Convert.ToString(r[f.FieldName])));
            List<string> colKeys = t.Rows.Cast<DataRow>().Select(r => key(r, cols)).Distinct().OrderBy(k => k).ToList();
            Dictionary<string, int> colIndex = new Dictionary<string, int>();
            foreach (string ck in colKeys)
                foreach (PivotGridField d in data.Count > 0 ? data : new List<PivotGridField> { null })
                {
                    string name = (ck.Length > 0 ? ck + " | " : "") + (d == null ? "Count" : d.Caption ?? d.FieldName);
                    colIndex[ck + "\u0001" + (d == null ? "" : d.FieldName)] = result.Columns.Add(name, typeof(decimal)).Ordinal;
                }

            Dictionary<string, DataRow> lines = new Dictionary<string, DataRow>();
            foreach (DataRow r in t.Rows)
            {
                string rk = key(r, rows);
                DataRow line;
                if (!lines.TryGetValue(rk, out line))
                {
                    line = result.NewRow();
                    for (int i = 0; i < rows.Count; i++) line[i] = Convert.ToString(r[rows[i].FieldName]);
                    lines.Add(rk, line);
                }
                string ck = key(r, cols);
                foreach (PivotGridField d in data.Count > 0 ? data : new List<PivotGridField> { null })
                {
                    int i = colIndex[ck + "\u0001" + (d == null ? "" : d.FieldName)];
                    decimal v = 1m;
                    if (d != null) { object o = r[d.FieldName]; decimal n; v = o is DBNull ? 0m : decimal.TryParse(Convert.ToString(o), out n) ? n : 1m; }
                    line[i] = (line.IsNull(i) ? 0m : (decimal)line[i]) + v;
                }
            }
            foreach (KeyValuePair<string, DataRow> l in lines.OrderBy(p => p.Key)) result.Rows.Add(l.Value);
            base.DataSource = result;
        }
    }
}
