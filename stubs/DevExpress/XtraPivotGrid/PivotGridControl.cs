// Stand-in for DevExpress.XtraPivotGrid.PivotGridControl (DevExpress.XtraPivotGrid): a
// DataGridView that shows its DataSource's rows (fields as columns, not cross-tabulated);
// its layout (column order, width and visibility) is saved to and restored from XML.
using System.Windows.Forms;
using System.Xml.Linq;

namespace DevExpress.XtraPivotGrid
{
    public class PivotGridControl : DataGridView
    {
        public PivotGridControl()
        {
            ReadOnly = true;
            AllowUserToAddRows = false;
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
    }
}
