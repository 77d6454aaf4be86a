// Stand-in for Syncfusion.XlsIO.Implementation.WorksheetImpl (Syncfusion XlsIO, not served): a
// worksheet's cells, kept by row and column.
using System.Collections.Generic;
using System.Xml;

namespace Syncfusion.XlsIO.Implementation
{
    /// <summary>
    /// Cells are kept in a map keyed by the row shifted left 20 bits, OR the column, so they sort
    /// by row and then by column; Cell creates any cell it is asked for.
    /// </summary>
    public class WorksheetImpl : IWorksheet
    {
        internal readonly SortedDictionary<long, CellData> Cells = new SortedDictionary<long, CellData>();
        internal bool AutoFit;

        public string Name { get; set; }

        /// <summary>The whole sheet; index it with an address ("A1", "A1:G13").</summary>
        public IRange Range
        {
            get { return new RangeImpl(this, 1, 1, 1048576, 16384); }
        }

        public IRange UsedRange
        {
            get
            {
                int r1 = int.MaxValue, c1 = int.MaxValue, r2 = 1, c2 = 1;
                foreach (long key in Cells.Keys)
                {
                    int r = (int)(key >> 20), c = (int)(key & 0xFFFFF);
                    if (r < r1) r1 = r;
                    if (c < c1) c1 = c;
                    if (r > r2) r2 = r;
                    if (c > c2) c2 = c;
                }
                // With no cells, the range is the single cell A1.
                if (Cells.Count == 0) r1 = c1 = 1;
                return new RangeImpl(this, r1, c1, r2, c2);
            }
        }

        public IRange[] Rows
        {
            get
            {
                int last = 0;
                foreach (long key in Cells.Keys) last = System.Math.Max(last, (int)(key >> 20));
                IRange[] rows = new IRange[last];
                for (int r = 1; r <= last; r++) rows[r - 1] = new RangeImpl(this, r, 1, r, 16384);
                return rows;
            }
        }

        /// <summary>Makes this the sheet shown first; the stand-in keeps no window state.</summary>
        public void Activate()
        {
        }

        internal CellData Cell(int row, int col)
        {
            // Row 2, column 3 gives 2 × 1048576 + 3 = 2097155.
            long key = ((long)row << 20) | (uint)col;
            CellData c;
            if (!Cells.TryGetValue(key, out c)) Cells[key] = c = new CellData();
            return c;
        }

        internal void WriteXml(XmlWriter w, string ns, List<CellStyle> styles)
        {
            w.WriteStartElement("Worksheet", ns);
            w.WriteAttributeString("ss", "Name", ns, Name);
            w.WriteStartElement("Table", ns);
            int lastRow = 0, lastCol = 0;
            bool open = false;
            foreach (KeyValuePair<long, CellData> c in Cells)
            {
                int r = (int)(c.Key >> 20), col = (int)(c.Key & 0xFFFFF);
                if (r != lastRow)
                {
                    if (open) w.WriteEndElement();
                    w.WriteStartElement("Row", ns);
                    w.WriteAttributeString("ss", "Index", ns, r.ToString());
                    open = true;
                    lastRow = r;
                    lastCol = 0;
                }
                w.WriteStartElement("Cell", ns);
                if (col != lastCol + 1) w.WriteAttributeString("ss", "Index", ns, col.ToString());
                if (c.Value.Style != null) w.WriteAttributeString("ss", "StyleID", ns, "s" + (styles.IndexOf(c.Value.Style) + 1));
                if (c.Value.Text != null)
                {
                    w.WriteStartElement("Data", ns);
                    w.WriteAttributeString("ss", "Type", ns, "String");
                    w.WriteString(c.Value.Text);
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                lastCol = col;
            }
            if (open) w.WriteEndElement();
            w.WriteEndElement();
            w.WriteEndElement();
        }
    }
}
