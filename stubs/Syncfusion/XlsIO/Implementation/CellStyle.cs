// Stand-in for Syncfusion.XlsIO.Implementation.CellStyle (Syncfusion XlsIO, not served): a
// cell format (a named style's settings are copied into each cell given it).
using System.Collections.Generic;
using System.Xml;

namespace Syncfusion.XlsIO.Implementation
{
    /// <summary>
    /// The style object serves as its own font and its own border set, and WriteXml writes it as
    /// one SpreadsheetML Style element, leaving out any part still at its default.
    /// </summary>
    public class CellStyle : IStyle, IFont, IBorders
    {
        private readonly Dictionary<ExcelBordersIndex, Border> borders = new Dictionary<ExcelBordersIndex, Border>();

        public CellStyle()
        {
            ColorIndex = ExcelKnownColors.None;
            Locked = true;
        }

        public IFont Font { get { return this; } }

        public bool Bold { get; set; }

        public IBorders Borders { get { return this; } }

        public IBorder this[ExcelBordersIndex index]
        {
            get
            {
                Border b;
                // An edge's border is created on its first read and then kept, so later reads set
                // that same object.
                if (!borders.TryGetValue(index, out b)) borders[index] = b = new Border();
                return b;
            }
        }

        public ExcelKnownColors ColorIndex { get; set; }

        public string NumberFormat { get; set; }

        public bool Locked { get; set; }

        internal ExcelHAlign HorizontalAlignment { get; set; }

        internal CellStyle Clone()
        {
            CellStyle copy = new CellStyle
            {
                Bold = Bold, ColorIndex = ColorIndex, NumberFormat = NumberFormat,
                Locked = Locked, HorizontalAlignment = HorizontalAlignment
            };
            foreach (KeyValuePair<ExcelBordersIndex, Border> b in borders)
                copy.borders[b.Key] = new Border { LineStyle = b.Value.LineStyle, ColorIndex = b.Value.ColorIndex };
            return copy;
        }

        /// <summary>
        /// Every colour except White and Periwinkle, None included, is written as black.
        /// </summary>
        internal static string Rgb(ExcelKnownColors c)
        {
            switch (c)
            {
                case ExcelKnownColors.White: return "#FFFFFF";
                case ExcelKnownColors.Periwinkle: return "#9999FF";
                default: return "#000000";
            }
        }

        internal void WriteXml(XmlWriter w, string id, string ns)
        {
            w.WriteStartElement("Style", ns);
            w.WriteAttributeString("ss", "ID", ns, id);
            if (HorizontalAlignment == ExcelHAlign.HAlignCenter || HorizontalAlignment == ExcelHAlign.HAlignLeft || HorizontalAlignment == ExcelHAlign.HAlignRight)
            {
                w.WriteStartElement("Alignment", ns);
                w.WriteAttributeString("ss", "Horizontal", ns,
                    HorizontalAlignment == ExcelHAlign.HAlignCenter ? "Center" : HorizontalAlignment == ExcelHAlign.HAlignLeft ? "Left" : "Right");
                w.WriteEndElement();
            }
            if (borders.Count > 0)
            {
                w.WriteStartElement("Borders", ns);
                foreach (KeyValuePair<ExcelBordersIndex, Border> b in borders)
                {
                    if (b.Value.LineStyle == ExcelLineStyle.None) continue;
                    w.WriteStartElement("Border", ns);
                    w.WriteAttributeString("ss", "Position", ns, b.Key.ToString().Substring(4));
                    w.WriteAttributeString("ss", "LineStyle", ns, "Continuous");
                    // Thin gives weight 1, Medium gives 2, and Thick or any other style gives 3.
                    w.WriteAttributeString("ss", "Weight", ns, b.Value.LineStyle == ExcelLineStyle.Thin ? "1" : b.Value.LineStyle == ExcelLineStyle.Medium ? "2" : "3");
                    w.WriteAttributeString("ss", "Color", ns, Rgb(b.Value.ColorIndex));
                    w.WriteEndElement();
                }
                w.WriteEndElement();
            }
            if (Bold)
            {
                w.WriteStartElement("Font", ns);
                w.WriteAttributeString("ss", "Bold", ns, "1");
                w.WriteEndElement();
            }
            if (ColorIndex != ExcelKnownColors.None)
            {
                w.WriteStartElement("Interior", ns);
                w.WriteAttributeString("ss", "Color", ns, Rgb(ColorIndex));
                w.WriteAttributeString("ss", "Pattern", ns, "Solid");
                w.WriteEndElement();
            }
            if (!string.IsNullOrEmpty(NumberFormat))
            {
                w.WriteStartElement("NumberFormat", ns);
                w.WriteAttributeString("ss", "Format", ns, NumberFormat);
                w.WriteEndElement();
            }
            w.WriteEndElement();
        }
    }
}
