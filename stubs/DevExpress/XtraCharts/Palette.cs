// Stand-in for DevExpress.XtraCharts.Palette (DevExpress.XtraCharts): a named set of series colours.
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public class Palette
    {
        private static readonly Dictionary<string, Color[]> known = new Dictionary<string, Color[]>
        {
            { "Default", new[] { Color.SteelBlue, Color.IndianRed, Color.OliveDrab, Color.Goldenrod } },
            { "Grayscale", new[] { Color.DimGray, Color.Gray, Color.DarkGray, Color.Silver } },
        };

        private Palette(string name, Color[] colors) { Name = name; Colors = colors; }

        public string Name { get; private set; }
        public Color[] Colors { get; private set; }

        /// <summary>The palette of that name, or null when there is none.</summary>
        public static Palette TryCreate(string name)
        {
            Color[] colors;
            return name != null && known.TryGetValue(name, out colors) ? new Palette(name, colors) : null;
        }
    }
}
