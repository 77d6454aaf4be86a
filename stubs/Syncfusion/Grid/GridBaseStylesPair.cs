// Stand-in for Syncfusion.Windows.Forms.Grid.GridBaseStylesPair (Syncfusion Essential Grid is not
// served): a name with its base style, as designers add them to BaseStylesMap.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridBaseStylesPair
    {
        public GridBaseStylesPair(string name, GridBaseStyle style) { Name = name; Style = style; }
        public string Name { get; private set; }
        public GridBaseStyle Style { get; private set; }
    }
}
