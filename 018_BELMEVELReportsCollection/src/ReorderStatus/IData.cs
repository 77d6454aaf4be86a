/*
 * Holds the reorder-status rows together with an ItemUnder name.
 */
namespace BELMEVEL.Reports.Collection.ReorderStatus {
    public interface IData {
        string ItemUnder { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
    }
}
