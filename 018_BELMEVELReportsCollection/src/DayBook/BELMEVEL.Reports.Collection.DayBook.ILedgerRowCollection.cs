/*
 * Declares the list of day book ledger sections and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.DayBook
{
    public interface ILedgerRowCollection : IMyCollection<ILedgerRow>
    {
        new string ToString();
    }
}
