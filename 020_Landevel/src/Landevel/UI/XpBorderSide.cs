using System.Drawing;

namespace Landevel.UI
{
    /// <summary>
    /// One side of an XpBorder (look only, stored).
    /// </summary>
    public class XpBorderSide
    {
        public Color Color { get; set; }
    }
}
