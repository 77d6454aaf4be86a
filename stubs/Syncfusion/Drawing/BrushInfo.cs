// Stand-in for Syncfusion.Drawing.BrushInfo (Syncfusion Essential Studio is not served):
// a solid, gradient or pattern fill description, painted by BrushPaint.
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Syncfusion.Drawing
{
    public enum GradientStyle { None, Horizontal, Vertical, ForwardDiagonal, BackwardDiagonal }

    public enum PatternStyle { None, Percent05, Percent10, Percent20, Percent25, Percent30, Percent50 }

    public class BrushInfo
    {
        public GradientStyle GradientStyle { get; private set; }
        public PatternStyle PatternStyle { get; private set; }
        public Color ForeColor { get; private set; }
        public Color BackColor { get; private set; }

        public BrushInfo(Color color) { ForeColor = BackColor = color; }
        public BrushInfo(GradientStyle style, Color foreColor, Color backColor) { GradientStyle = style; ForeColor = foreColor; BackColor = backColor; }
        public BrushInfo(PatternStyle style, Color foreColor) : this(style, foreColor, Color.White) { }
        public BrushInfo(PatternStyle style, Color foreColor, Color backColor) { PatternStyle = style; ForeColor = foreColor; BackColor = backColor; }

        public void Assign(BrushInfo other)
        {
            GradientStyle = other.GradientStyle; PatternStyle = other.PatternStyle;
            ForeColor = other.ForeColor; BackColor = other.BackColor;
        }

        public Brush CreateBrush(Rectangle bounds)
        {
            if (GradientStyle != GradientStyle.None && bounds.Width > 0 && bounds.Height > 0)
            {
                LinearGradientMode mode = GradientStyle == GradientStyle.Vertical ? LinearGradientMode.Vertical
                    : GradientStyle == GradientStyle.ForwardDiagonal ? LinearGradientMode.ForwardDiagonal
                    : GradientStyle == GradientStyle.BackwardDiagonal ? LinearGradientMode.BackwardDiagonal
                    : LinearGradientMode.Horizontal;
                return new LinearGradientBrush(bounds, ForeColor, BackColor, mode);
            }
            // Every PatternStyle paints as the same 10 percent hatch in this stub, unlike
            // Syncfusion, which draws the pattern that was chosen.
            if (PatternStyle != PatternStyle.None)
                return new HatchBrush(HatchStyle.Percent10, ForeColor, BackColor);
            return new SolidBrush(ForeColor);
        }
    }

    public static class BrushPaint
    {
        public static void FillRectangle(Graphics g, Rectangle bounds, BrushInfo brush)
        {
            using (Brush b = brush.CreateBrush(bounds)) g.FillRectangle(b, bounds);
        }
    }
}
