// Stand-in for the print options of a Syncfusion grid print document (Syncfusion grid, not
// served): how many rows repeat as page header and footer.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridPrintOptions
    {
        public int HeaderRows { get; set; }
        public int FooterRows { get; set; }
    }
}
