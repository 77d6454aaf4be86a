// Stand-in for RowHeaderColumn as the grid code names it in Syncfusion.Windows.Forms.Grid (Syncfusion
// Essential Grid is not served): the row header column style (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public class RowHeaderColumn
    {
        public RowHeaderColumn() { }
    }
}
