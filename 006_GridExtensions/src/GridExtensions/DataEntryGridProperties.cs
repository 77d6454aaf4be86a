namespace GridExtensions
{
    /// <summary>Screen options of a DataEntryGrid: locked leading columns (not editable), item batch
    /// numbers, grouping of cost centres by ledger, message notification.</summary>
    public class DataEntryGridProperties
    {
        private readonly DataEntryGrid grid;
        private int lockCols;
        internal DataEntryGridProperties(DataEntryGrid grid) { this.grid = grid; }

        public int NumberOfLockCols
        {
            get { return lockCols; }
            set { lockCols = value; for (int c = 1; c <= grid.ColCount; c++) grid.Cols[c].AllowEdit = c > value; }
        }
        public BatchOption UseItemBatchNo { get; set; }
        public bool LedgerCostCenterGrouped { get; set; }
        public bool AllowMessageNotification { get; set; }
    }
}
