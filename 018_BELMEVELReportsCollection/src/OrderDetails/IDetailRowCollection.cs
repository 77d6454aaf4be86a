/*
 * Typed list of order-details IDetailRow lines; ITypedList lets data-binding controls ask for the
 * item properties to build their columns.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IDetailRowCollection : IMyCollection<IDetailRow>, IList<IDetailRow>, ICollection<IDetailRow>, IEnumerable<IDetailRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
