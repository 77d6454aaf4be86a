using System.Drawing;

namespace GridExtensions
{
    /// <summary>The border colour of flat-drawn cells; stored.</summary>
    public class GridFlatAppearance
    {
        public Color BorderColor { get; set; }
    }
}
