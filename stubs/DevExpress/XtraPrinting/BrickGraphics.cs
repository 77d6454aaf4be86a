// Stand-in for DevExpress.XtraPrinting.BrickGraphics (DevExpress.XtraPrinting): the drawing
// surface of a report area. What is drawn is recorded and replayed on each printed page:
// DrawString fills its rectangle with BrushColor, writes the text in the fore colour and draws
// the border sides asked for.
using System;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraPrinting
{
    public class BrickGraphics
    {
        private static readonly Graphics measure = Graphics.FromImage(new Bitmap(1, 1));
        internal readonly List<Action<Graphics>> Commands = new List<Action<Graphics>>();

        public BrickGraphics()
        {
            BrushColor = Color.Transparent;
            Font = SystemFonts.DefaultFont;
        }

        public Color BrushColor { get; set; }

        public Font Font { get; set; }

        /// <summary>The height of what was drawn (the bottom of the lowest rectangle).</summary>
        internal float Height { get; private set; }

        public SizeF MeasureString(string text)
        {
            return measure.MeasureString(text, Font);
        }

        public void DrawString(string text, Color foreColor, RectangleF rect, BorderSide sides)
        {
            Color back = BrushColor;
            Font font = Font;
            Height = Math.Max(Height, rect.Bottom);
            Commands.Add(delegate (Graphics g)
            {
                if (back.A != 0)
                    using (Brush b = new SolidBrush(back)) g.FillRectangle(b, rect);
                using (Brush f = new SolidBrush(foreColor)) g.DrawString(text, font, f, rect);
                if ((sides & BorderSide.Left) != 0) g.DrawLine(Pens.Black, rect.Left, rect.Top, rect.Left, rect.Bottom);
                if ((sides & BorderSide.Top) != 0) g.DrawLine(Pens.Black, rect.Left, rect.Top, rect.Right, rect.Top);
                if ((sides & BorderSide.Right) != 0) g.DrawLine(Pens.Black, rect.Right, rect.Top, rect.Right, rect.Bottom);
                if ((sides & BorderSide.Bottom) != 0) g.DrawLine(Pens.Black, rect.Left, rect.Bottom, rect.Right, rect.Bottom);
            });
        }
    }
}
