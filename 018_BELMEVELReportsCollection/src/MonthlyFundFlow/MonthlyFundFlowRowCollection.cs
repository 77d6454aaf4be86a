/*
 * Keeps a typed list of monthly fund-flow rows. Merge appends another such collection, and
 * ToString joins each row's text in list order.
 */
using System.Text;
namespace BELMEVEL.Reports.Collection.MonthlyFundFlow
{
    [System.SerializableAttribute()]
    public class MonthlyFundFlowRowCollection : MyCollection<IMonthlyFundFlowRow>, IMonthlyFundFlowRowCollection
    {
        /// <summary>Adds the rows of rows (none when it is null).</summary>
        public void Merge(MonthlyFundFlowRowCollection rows)
        {
            if (rows != null) AddRange(rows);
        }

        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IMonthlyFundFlowRow item)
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
