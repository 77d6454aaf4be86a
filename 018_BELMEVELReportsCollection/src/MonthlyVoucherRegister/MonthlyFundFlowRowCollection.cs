/*
 * A collection of monthly fund flow rows whose text form puts each row's own ToString output on a
 * line of its own.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
   [Serializable]
    public class MonthlyFundFlowRowCollection
        : MyCollection<IMonthlyFundFlowRow>, IMonthlyFundFlowRowCollection
    {  
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IMonthlyFundFlowRow  item)
            { s.AppendLine(item.ToString()); });
            return s.ToString();
        }
    }
}
