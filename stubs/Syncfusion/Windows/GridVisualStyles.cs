// Stand-in for Syncfusion.Windows.Forms.GridVisualStyles (Syncfusion Essential Grid is not
// served): the colour scheme a grid is drawn in (stored only).
namespace Syncfusion.Windows.Forms
{
    public enum GridVisualStyles { SystemTheme, Office2003, Office2007Blue, Office2007Black, Office2007Silver, Office2010Blue, Metro }
}
