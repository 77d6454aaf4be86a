using System.Windows.Forms;

namespace GridExtensions
{
    /// <summary>An Alt+key pressed on a data-entry grid's current cell.</summary>
    public delegate void CurrentCellAltKeyDownEventHandler(object sender, Keys keyCode);
}
