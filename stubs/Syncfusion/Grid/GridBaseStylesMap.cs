// Stand-in for Syncfusion.Windows.Forms.Grid.GridBaseStylesMap (Syncfusion Essential Grid is not
// served): the grid's named base styles; [name] makes the style on first use.
using System;
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridBaseStylesMap
    {
        private readonly Dictionary<string, GridBaseStyle> styles = new Dictionary<string, GridBaseStyle>(StringComparer.OrdinalIgnoreCase);

        public GridBaseStyle this[string name]
        {
            get
            {
                GridBaseStyle s;
                if (!styles.TryGetValue(name, out s)) styles[name] = s = new GridBaseStyle(name);
                return s;
            }
        }

        public bool Contains(string name) { return styles.ContainsKey(name); }

        public void AddRange(GridBaseStylesPair[] pairs)
        {
            foreach (GridBaseStylesPair p in pairs)
                if (p.Style != null) styles[p.Name] = p.Style;
        }
    }
}
