/*
 * Declares the list of day book voucher rows and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.DayBook
{
    public interface IVoucherRowCollection : IMyCollection<IVoucherRow>
    {
        new string ToString();   
    }
}
