/*
 * Pairs a left and a right Column for monthly fund flow; ToString concatenates each side's
 * columnName and Total, left first, with no separators.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
    [Serializable]
    public class Data : IData
    {
        /// <summary>
        /// ToString reads these public fields, not the Left and Right auto-properties, which keep
        /// their own storage. It throws NullReferenceException if either field is null.
        /// </summary>
        public Column mLeft;
        public Column mRight;
        public Column Right { set; get; }
        public Column Left { set; get; }
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            s.Append(mLeft.columnName);
            s.Append(mLeft.Total);
            s.Append(mRight.columnName);
            s.Append(mRight.Total);
            return s.ToString();
        }
    } 
}
