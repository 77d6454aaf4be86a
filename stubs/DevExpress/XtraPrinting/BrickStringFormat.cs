// Stand-in for DevExpress.XtraPrinting.BrickStringFormat (DevExpress.Printing): how a report
// element lays out its text; the settings are stored.
namespace DevExpress.XtraPrinting
{
    public class BrickStringFormat
    {
        public BrickStringFormat(TextAlignment textAlignment, StringAlignment alignment, StringAlignment lineAlignment, StringTrimming trimming, StringFormatFlags formatFlags)
        {
            TextAlignment = textAlignment; Alignment = alignment; LineAlignment = lineAlignment; Trimming = trimming; FormatFlags = formatFlags;
        }
        public TextAlignment TextAlignment { get; private set; }
        public StringAlignment Alignment { get; private set; }
        public StringAlignment LineAlignment { get; private set; }
        public StringTrimming Trimming { get; private set; }
        public StringFormatFlags FormatFlags { get; private set; }
    }
}
