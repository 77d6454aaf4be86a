/*
 * Declares only ToString, which any object already provides, so it adds no requirement.
 */
namespace BELMEVEL.Reports.Collection.SerialNumberDetails {
    public interface IVoucherRowCollection {
        string ToString();
    }
}
