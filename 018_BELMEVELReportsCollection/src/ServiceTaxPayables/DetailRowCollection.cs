/*
 * Serializable typed collection of IDetailRow entries, adding no members.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables
{
    using System;

    [Serializable()]
    public class DetailRowCollection : MyCollection<IDetailRow>, IDetailRowCollection
    {
    }
}
