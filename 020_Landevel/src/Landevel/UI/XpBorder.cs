using System.ComponentModel;
using System.Drawing;

namespace Landevel.UI
{
    /// <summary>
    /// The four sides of an Xp control's border, each with its colour (look only, stored).
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class XpBorder
    {
        public XpBorderSide Left { get; } = new XpBorderSide();
        public XpBorderSide Top { get; } = new XpBorderSide();
        public XpBorderSide Right { get; } = new XpBorderSide();
        public XpBorderSide Bottom { get; } = new XpBorderSide();
    }
}
