// Stand-in for DevExpress.XtraReports.UserDesigner.ReportDesignerForm (DevExpress.XtraReports):
// the report designer window; the stand-in lets the report's parameter values be edited in a
// property grid.
using System.Windows.Forms;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.UserDesigner
{
    public class ReportDesignerForm : Form
    {
        private readonly PropertyGrid grid = new PropertyGrid();

        public ReportDesignerForm()
        {
            Text = "Report Designer";
            grid.Dock = DockStyle.Fill;
            Controls.Add(grid);
        }

        public void OpenReport(XtraReport report)
        {
            grid.SelectedObjects = new object[] { report };
        }
    }
}
