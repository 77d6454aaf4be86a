namespace BELMEVEL.MultiDataGridExtension
{
    /// <summary>The kind of cells DataEntryGrid.SetCellType makes.</summary>
    public enum mdeCellType { DropDown }
}
