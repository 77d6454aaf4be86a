// Stand-in for Syncfusion.Windows.Forms.BorderAppearance (Syncfusion Essential Grid is not
// served): how a grid's border is drawn (stored only).
namespace Syncfusion.Windows.Forms
{
    public enum BorderAppearance { Standard, Flat }
}
