// Stand-in for Syncfusion.XlsIO.Implementation.WorkbooksCollection (Syncfusion XlsIO, not
// served): creates in-memory workbooks.
namespace Syncfusion.XlsIO.Implementation
{
    /// <summary>
    /// Create names its sheets Sheet1, Sheet2, and so on; Open reads back only sheet names and cell
    /// text, and a missing Index means one past the previous row or cell.
    /// </summary>
    public class WorkbooksCollection : IWorkbooks
    {
        public IWorkbook Create(int sheetsQuantity)
        {
            WorkbookImpl book = new WorkbookImpl();
            for (int i = 1; i <= sheetsQuantity; i++)
                book.Worksheets.Add("Sheet" + i);
            return book;
        }

        public IWorkbook Open(string fileName)
        {
            const string ss = "urn:schemas-microsoft-com:office:spreadsheet";
            System.Xml.XmlDocument doc = new System.Xml.XmlDocument();
            doc.Load(fileName);
            System.Xml.XmlNamespaceManager ns = new System.Xml.XmlNamespaceManager(doc.NameTable);
            ns.AddNamespace("ss", ss);
            WorkbookImpl book = new WorkbookImpl();
            foreach (System.Xml.XmlElement ws in doc.SelectNodes("/ss:Workbook/ss:Worksheet", ns))
            {
                WorksheetImpl sheet = (WorksheetImpl)book.Worksheets.Add(ws.GetAttribute("Name", ss));
                int r = 0;
                foreach (System.Xml.XmlElement row in ws.SelectNodes("ss:Table/ss:Row", ns))
                {
                    string ri = row.GetAttribute("Index", ss);
                    r = ri != "" ? int.Parse(ri) : r + 1;
                    int c = 0;
                    foreach (System.Xml.XmlElement cell in row.SelectNodes("ss:Cell", ns))
                    {
                        string ci = cell.GetAttribute("Index", ss);
                        c = ci != "" ? int.Parse(ci) : c + 1;
                        System.Xml.XmlNode data = cell.SelectSingleNode("ss:Data", ns);
                        if (data != null) sheet.Cell(r, c).Text = data.InnerText;
                    }
                }
            }
            return book;
        }
    }
}
