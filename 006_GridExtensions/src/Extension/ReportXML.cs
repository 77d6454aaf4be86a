namespace Extension
{
    using System.Xml.Linq;
    using Syncfusion.Windows.Forms.Grid;

    /// <summary>
    /// A report written as XML for saving: its title, then rows of cell texts (a row added empty
    /// with AddRow, or one per grid row with FillData).
    /// </summary>
    public class ReportXML
    {
        private readonly XElement report;

        public ReportXML(string title)
        {
            report = new XElement("Report", new XAttribute("Title", title ?? ""));
        }

        /// <summary>Adds an empty row.</summary>
        public void AddRow() { report.Add(new XElement("Row")); }

        /// <summary>Adds a row per row of the grid (headings included) with the texts of its shown columns.</summary>
        public void FillData(GridControl grid)
        {
            for (int r = 0; r <= grid.RowCount; r++)
            {
                XElement row = new XElement("Row");
                for (int c = 1; c <= grid.ColCount; c++)
                    if (!grid.Cols.IsHidden(c)) row.Add(new XElement("Cell", grid[r, c].FormattedText));
                report.Add(row);
            }
        }

        public string ReportXMLString { get { return report.ToString(); } }
    }
}
