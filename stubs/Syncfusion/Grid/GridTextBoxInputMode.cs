// Stand-in for Syncfusion.Windows.Forms.Grid.GridTextBoxInputMode (Syncfusion Essential Grid is not
// served): how a grid's text box takes typed text (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridTextBoxInputMode { Default, SimpleInput }
}
