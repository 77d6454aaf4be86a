/*
 * Declares only ToString, which every object already has, so any class satisfies this interface.
 */
namespace BELMEVEL.Reports.Collection.SalePending {
    public interface IDetailRowCollection {
        string ToString();
    }
}
