// Stand-in for Syncfusion.Windows.Forms.Grid.GridStyleInfoCustomProperties (Syncfusion Essential
// Grid is not served): base of typed custom style properties; the values live in the cell's
// GridStyleInfo under their property names, so a new wrapper over the same cell sees them.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridStyleInfoCustomProperties
    {
        protected static GridStyleInfoCustomProperties defaultStyle;
        protected static readonly object atSignature = new object();
        private readonly GridStyleInfo style;

        public GridStyleInfoCustomProperties() { }

        public GridStyleInfoCustomProperties(GridStyleInfo style)
        {
            this.style = style;
            if (style != null) style.CustomValues[atSignature] = this;
        }

        public GridStyleInfo StyleInfo { get { return style; } }

        protected object GetValue(string name)
        {
            object o;
            if (style != null && style.CustomValues.TryGetValue(name, out o)) return o;
            return null;
        }

        protected bool HasValue(string name) { return style != null && style.CustomValues.ContainsKey(name); }

        protected object this[string name]
        {
            get { return GetValue(name); }
            set { if (style != null) { style.CustomValues[name] = value; style.Changed(); } }
        }

        protected void Reset(string name) { if (style != null) style.CustomValues.Remove(name); }
    }
}
