namespace BELMEVEL.MultiDataGridExtension
{
    /// <summary>What DataEntryGrid.SetData writes into a master grid's title row: the master's
    /// name, or the tool tips of the columns.</summary>
    public enum mdeTitle { MasterTitle, GridToolTips }
}
