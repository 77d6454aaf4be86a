/*
 * A typed collection of godown rows whose text form is each row's ToString, one line per row, and
 * empty when there are no rows.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
    [Serializable]
    public class GodownRowArrayList : MyCollection<IGodownRow> , IGodownRowArrayList 
    {
        public override string  ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IGodownRow item)
            {
                s.AppendLine (item.ToString());
            });
            return s.ToString();
        }
    }
}
