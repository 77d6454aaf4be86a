namespace BELMEVEL.MultiDataGridExtension
{
    /// <summary>What a master grid's header row shows (DataEntryGrid.InjectData).</summary>
    public enum mdeHeader { None }
}
