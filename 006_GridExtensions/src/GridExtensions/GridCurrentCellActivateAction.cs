namespace GridExtensions
{
    /// <summary>What starts editing a cell: a click, a double click, a click on the cell's text
    /// area, or the screen itself (CustomSelect).</summary>
    public enum GridCurrentCellActivateAction { None, Click, DblClick, ClickOnCell, CustomSelect }
}
