/*
 * Serializable typed collection of ILedgerPaymentRow entries, adding no members.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
    using System;

    [Serializable()]
    public class LedgerPaymentRowCollection : MyCollection<ILedgerPaymentRow>, ILedgerPaymentRowCollection
    {
    }
}
