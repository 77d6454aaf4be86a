// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress.XtraReports): a report with
// its parameters and PrintingSystem; CreateDocument lays out a page listing the report's name
// and parameter values, SaveLayout writes the layout (name and parameters) as XML.
using System.Drawing;
using System.Xml.Linq;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.UI
{
    public class XtraReport : Band
    {
        private readonly PrintingSystem printingSystem = new PrintingSystem();
        private readonly ParameterCollection parameters = new ParameterCollection();

        public PrintingSystem PrintingSystem { get { return printingSystem; } }

        public ParameterCollection Parameters { get { return parameters; } }

        public void CreateDocument()
        {
            BrickGraphics g = new BrickGraphics();
            float y = 0;
            string title = string.IsNullOrEmpty(Name) ? GetType().Name : Name;
            g.DrawString(title, Color.Black, new RectangleF(0, y, 600, 24), BorderSide.None);
            y += 28;
            foreach (Parameter p in parameters)
            {
                g.DrawString(p.Name + ": " + p.Value, Color.Black, new RectangleF(0, y, 600, 20), BorderSide.None);
                y += 20;
            }
            printingSystem.SetContent(g, null);
        }

        public void SaveLayout(string fileName)
        {
            XElement root = new XElement("XtraReport", new XAttribute("Type", GetType().FullName));
            foreach (Parameter p in parameters)
                root.Add(new XElement("Parameter", new XAttribute("Name", p.Name ?? ""), new XAttribute("Value", p.Value ?? "")));
            root.Save(fileName);
        }
    }
}
