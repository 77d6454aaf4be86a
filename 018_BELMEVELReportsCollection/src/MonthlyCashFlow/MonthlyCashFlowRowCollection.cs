/*
 * Keeps a typed list of monthly cash-flow rows. Merge appends another such collection, and
 * ToString joins each row's text in list order.
 */
using System.Text;
namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{ 
    [System.SerializableAttribute()]
    public class MonthlyCashFlowRowCollection:MyCollection<IMonthlyCashFlowRow>, IMonthlyCashFlowRowCollection
    {
        /// <summary>Adds the rows of rows (none when it is null).</summary>
        public void Merge(MonthlyCashFlowRowCollection rows)
        {
            if (rows != null) AddRange(rows);
        }

        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IMonthlyCashFlowRow item)
            {
                s.Append(item.ToString());
                // A line break follows every row, the last one included: rows "a" and "b" give
                // "a\r\nb\r\n", and an empty collection gives "".
                s.Append("\r\n");
            });

            return s.ToString();
        }

    }
}
