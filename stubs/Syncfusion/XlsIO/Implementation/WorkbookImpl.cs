// Stand-in for Syncfusion.XlsIO.Implementation.WorkbookImpl (Syncfusion XlsIO, not served): an
// in-memory workbook; SaveAs writes it as an Excel 2003 XML spreadsheet (cell text, bold font,
// fill colour, borders, alignment, number format).
using System.Collections.Generic;
using System.Xml;

namespace Syncfusion.XlsIO.Implementation
{
    /// <summary>
    /// SaveAs collects each distinct style object held by a cell, writes those styles as s1, s2, …
    /// in that order, and then writes each sheet's cells pointing to them.
    /// </summary>
    public class WorkbookImpl : IWorkbook
    {
        private const string Ss = "urn:schemas-microsoft-com:office:spreadsheet";
        private readonly WorksheetsCollection worksheets = new WorksheetsCollection();
        private readonly StylesCollection styles = new StylesCollection();

        public IWorksheets Worksheets { get { return worksheets; } }

        public IStyles Styles { get { return styles; } }

        public void SaveAs(string fileName)
        {
            List<CellStyle> used = new List<CellStyle>();
            XmlWriterSettings settings = new XmlWriterSettings { Indent = true };
            using (XmlWriter w = XmlWriter.Create(fileName, settings))
            {
                w.WriteStartDocument();
                w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                w.WriteStartElement("Workbook", Ss);
                w.WriteAttributeString("xmlns", "ss", null, Ss);
                foreach (WorksheetImpl sheet in worksheets.Sheets)
                    foreach (KeyValuePair<long, CellData> c in sheet.Cells)
                        if (c.Value.Style != null && !used.Contains(c.Value.Style)) used.Add(c.Value.Style);
                w.WriteStartElement("Styles", Ss);
                for (int i = 0; i < used.Count; i++) used[i].WriteXml(w, "s" + (i + 1), Ss);
                w.WriteEndElement();
                foreach (WorksheetImpl sheet in worksheets.Sheets)
                    sheet.WriteXml(w, Ss, used);
                w.WriteEndElement();
                w.WriteEndDocument();
            }
        }
    }
}
