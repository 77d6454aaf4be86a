// Stand-in for Syncfusion.Windows.Forms.ExtendColors (Syncfusion Essential Tools is not
// served): the extra named colours; only those the program uses.
using System.Drawing;

namespace Syncfusion.Windows.Forms
{
    public static class ExtendColors
    {
        /// <summary>The light control colour (alternate report rows).</summary>
        public static Color ControlLight { get { return SystemColors.ControlLight; } }
    }
}
