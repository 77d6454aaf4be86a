// Stand-in for Syncfusion.Windows.Forms.Grid.GridTextControlType (Syncfusion Essential Grid is not
// served): which control edits a text cell (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridTextControlType { TextBox, RichTextBox }
}
