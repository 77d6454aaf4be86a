using System;

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
    /// <summary>
    /// Inflow (debit to cash and bank), outflow (credit) and net of a period or of the whole
    /// report (MainRow.GrandTotal, MonthlyCashFlowRow.GrandTotal). Stored as given.
    /// </summary>
    [Serializable]
    public class DebitCreditRow
    {
        public decimal _Inflow;
        public decimal _Outflow;
        public decimal _Net;
    }
}
