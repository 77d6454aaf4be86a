/*
 * Declares one trial-balance row with its column groups and child rows, so rows nest as a tree.
 */
namespace BELMEVEL.Reports.Collection.TrialBalance {
    public interface IRow {
        IColGroupCollection Cols { get; set; }
        int ID { get; set; }
        string Identifier { get; set; }
        string Particulars { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
    }
}
