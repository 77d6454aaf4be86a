/*
 * Holds eleven independent arrow colours for XpComboBox, and nothing here reads them. The
 * ExpandableObjectConverter lets a property grid show them as expandable sub-properties.
 */
using System.ComponentModel;
using System.Drawing;

namespace Landevel.UI
{
    /// <summary>
    /// The colours of an XpComboBox drop-down arrow in its states (look only, stored).
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class XpComboArrowColors
    {
        /// <summary>
        /// Each colour stays Color.Empty until set, as none has an initialiser.
        /// </summary>
        public Color ArrowColor { get; set; }
        public Color ArrowUnpushedColor { get; set; }
        public Color ArrowInnerSunkenColor { get; set; }
        public Color ArrowInnerLightColor { get; set; }
        public Color ArrowInnerDarkColor { get; set; }
        public Color ArrowInnerColor { get; set; }
        public Color ArrowDisabledColor { get; set; }
        public Color ArrowDisabledBorderColor { get; set; }
        public Color ArrowBorderDarkColor { get; set; }
        public Color ArrowBorderColor { get; set; }
        public Color ArrowBorderBrightColor { get; set; }
    }
}
