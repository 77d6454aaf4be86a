using System.ComponentModel;
using System.Drawing;

namespace Landevel.UI
{
    /// <summary>
    /// Text colours of an XpCheckBox in its normal and active states (look only, stored).
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class XpAppearanceFont
    {
        public Color ControlText { get; set; }
        public Color ActiveCaptionText { get; set; }
    }
}
