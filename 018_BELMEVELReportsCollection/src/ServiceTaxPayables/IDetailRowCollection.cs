/*
 * Typed list of service-tax IDetailRow lines; ITypedList lets bound grids read the line properties
 * for their columns.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IDetailRowCollection : IMyCollection<IDetailRow>, IList<IDetailRow>, ICollection<IDetailRow>, IEnumerable<IDetailRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
