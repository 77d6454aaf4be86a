// Stand-in for ColHeaderColumn as the grid code names it in Syncfusion.Windows.Forms.Grid (Syncfusion
// Essential Grid is not served): the column header column style (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public class ColHeaderColumn
    {
        public ColHeaderColumn() { }
    }
}
