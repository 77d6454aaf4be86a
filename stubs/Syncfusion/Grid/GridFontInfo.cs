// Stand-in for Syncfusion.Windows.Forms.Grid.GridFontInfo (Syncfusion Essential Grid is not
// served): the font of a cell; unset parts fall back to the grid's font when painted.
using System.Drawing;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridFontInfo
    {
        private readonly GridStyleInfo style;
        private string name;
        private float size;
        private bool? bold, italic, underline;

        internal GridFontInfo(GridStyleInfo style) { this.style = style; }

        public string Name { get { return name; } set { name = value; style.Changed(); } }
        public string Facename { get { return Name; } set { Name = value; } }
        public float Size { get { return size; } set { size = value; style.Changed(); } }
        public bool Bold { get { return bold ?? false; } set { bold = value; style.Changed(); } }
        public bool Italic { get { return italic ?? false; } set { italic = value; style.Changed(); } }
        public bool Underline { get { return underline ?? false; } set { underline = value; style.Changed(); } }

        /// <summary>The font built from the set parts over the given base font.</summary>
        public Font ToFont(Font baseFont)
        {
            FontStyle fs = baseFont.Style;
            if (bold.HasValue) fs = bold.Value ? fs | FontStyle.Bold : fs & ~FontStyle.Bold;
            if (italic.HasValue) fs = italic.Value ? fs | FontStyle.Italic : fs & ~FontStyle.Italic;
            if (underline.HasValue) fs = underline.Value ? fs | FontStyle.Underline : fs & ~FontStyle.Underline;
            if (name == null && size <= 0 && fs == baseFont.Style) return baseFont;
            return new Font(name ?? baseFont.FontFamily.Name, size > 0 ? size : baseFont.Size, fs);
        }

        public bool IsSet { get { return name != null || size > 0 || bold.HasValue || italic.HasValue || underline.HasValue; } }

        /// <summary>
        /// In this stub, unset parts are filled from the default Windows Forms control font, not
        /// from the grid's own font or base styles as in Syncfusion's grid.
        /// </summary>
        public Font GdipFont { get { return ToFont(Control.DefaultFont); } }
        public Font GdipDerivedFont { get { return GdipFont; } set { FromGdiPlusFont(value); } }

        public void FromGdiPlusFont(Font f)
        {
            if (f == null) return;
            name = f.FontFamily.Name; size = f.Size; bold = f.Bold; italic = f.Italic; underline = f.Underline;
            style.Changed();
        }

        internal void CopyFrom(GridFontInfo o) { name = o.name; size = o.size; bold = o.bold; italic = o.italic; underline = o.underline; }
        internal void MergeFrom(GridFontInfo o)
        {
            if (o.name != null) name = o.name;
            if (o.size > 0) size = o.size;
            if (o.bold.HasValue) bold = o.bold;
            if (o.italic.HasValue) italic = o.italic;
            if (o.underline.HasValue) underline = o.underline;
        }

        private static class Control { public static Font DefaultFont { get { return System.Windows.Forms.Control.DefaultFont; } } }
    }
}
