// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellTypeName (Syncfusion.Grid): the names of the
// cell types a GridStyleInfo.CellType takes.
namespace Syncfusion.Windows.Forms.Grid
{
    public static class GridCellTypeName
    {
        public const string TextBox = "TextBox";
        public const string Static = "Static";
        public const string StaticText = "StaticText";
        public const string StaticTextCurrency = "StaticTextCurrency";
        public const string StaticTextStyled = "StaticTextStyled";
        public const string DateTime = "DateTime";
        public const string CheckBox = "CheckBox";
        public const string ComboBox = "ComboBox";
    }
}
