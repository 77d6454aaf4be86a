/*
 * Holds a monthly cash flow report in two parallel shapes. One is the IMainRow members: totals,
 * averages and a row collection. The other is the opening and closing balances, the per-period
 * rows and a grand total. The two shapes share no state: GetXml reads only the balances and period
 * rows, and ToString reads only the interface totals, so filling one leaves the other's output
 * unchanged.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
    [Serializable]
    public class MainRow : IMainRow 
    {
        #region IMainRow Members
        private decimal mInFlowTotal ;
        private decimal mOutFlowTotal;
        private decimal mNettFlowTotal;
        private decimal mAverageInflow ;
        private decimal mAverageOutFlow;
        /// <summary>
        /// This collection is separate from MonthDetails; each is set or filled on its own, and
        /// nothing here copies rows between them.
        /// </summary>
        private IMonthlyCashFlowRowCollection mMonthlyCashFlowRows;

        public decimal NettFlowTotal
        {
            set { mNettFlowTotal = value; }
            get { return mNettFlowTotal; }
        }

        public decimal OutFlowTotal
        {
            set { mOutFlowTotal  = value; }
            get { return mOutFlowTotal ; }
        }

        public decimal InFlowTotal
        {
            set { mInFlowTotal  = value; }
            get { return mInFlowTotal ; }
        }


        public decimal AverageOutFlow
        {
            set { mAverageOutFlow = value; }
            get { return mAverageOutFlow; }
        }

        public decimal AverageInflow
        {
            set { mAverageInflow  = value; }
            get { return mAverageInflow ; }
        }

        public IMonthlyCashFlowRowCollection MonthlyCashFlowRows
        {
            set { mMonthlyCashFlowRows = value; }
            get { return mMonthlyCashFlowRows; }
        }
        #endregion

        /// <summary>Opening and closing cash and bank balances of the report's period.</summary>
        public decimal OpCash { get; set; }
        public decimal OpBank { get; set; }
        public decimal CLCash { get; set; }
        public decimal CLBank { get; set; }
        /// <summary>The period (week or day) rows of the new cash flow build.</summary>
        public MonthlyCashFlowRowCollection MonthDetails { get; } = new MonthlyCashFlowRowCollection();
        /// <summary>Inflow, outflow and net of the whole report.</summary>
        public DebitCreditRow GrandTotal { get; } = new DebitCreditRow();

        /// <summary>The balances, the grand total and each period row as XML.</summary>
        public string GetXml()
        {
            // XAttribute writes decimal and DateTime values in XML's invariant format, with a dot
            // separator for decimals and ISO 8601 for dates, so the text does not depend on the
            // current culture. The root carries the four balances and the grand total.
            var root = new System.Xml.Linq.XElement("MonthlyCashFlow",
                new System.Xml.Linq.XAttribute("OpCash", OpCash), new System.Xml.Linq.XAttribute("OpBank", OpBank),
                new System.Xml.Linq.XAttribute("CLCash", CLCash), new System.Xml.Linq.XAttribute("CLBank", CLBank),
                new System.Xml.Linq.XAttribute("Inflow", GrandTotal._Inflow), new System.Xml.Linq.XAttribute("Outflow", GrandTotal._Outflow),
                new System.Xml.Linq.XAttribute("Net", GrandTotal._Net));
            // Adds one Period child per row, in MonthDetails order; an empty collection leaves the
            // bare root. ColumnID falls back to an empty string because the XAttribute constructor
            // throws on a null value.
            foreach (IMonthlyCashFlowRow r in MonthDetails)
                root.Add(new System.Xml.Linq.XElement("Period",
                    new System.Xml.Linq.XAttribute("ColumnID", r.ColumnID ?? ""), new System.Xml.Linq.XAttribute("StartDate", r.StartDate),
                    new System.Xml.Linq.XAttribute("Inflow", r.Inflow), new System.Xml.Linq.XAttribute("Outflow", r.OutFlow),
                    new System.Xml.Linq.XAttribute("CLCash", r.CLCash), new System.Xml.Linq.XAttribute("CLBank", r.CLBank)));
            return root.ToString();
        }

        /// <summary>
        /// Reports the interface totals, not GrandTotal, so a report filled only through the
        /// balance and period members prints zeros here.
        /// </summary>
        public override string ToString()
        {
            return String.Format("InFlowTotal:{0},OutFlowTotal:{1},NettFlowTotal:{2}",
                InFlowTotal, OutFlowTotal, NettFlowTotal);
        }
    }
}
