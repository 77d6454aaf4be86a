using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.OutStanding
{
    /// <summary>
    /// Text layout of the outstanding report rows.
    /// </summary>
    internal static class OutStandingData
    {
        /// <summary>
        /// The totals on the first line, then one line per voucher row and the on-account row.
        /// </summary>
        public static string DataToString(OutStandingRow row)
        {
            StringBuilder s = new StringBuilder();
            s.AppendLine(String.Format("Opening:{0},Pending:{1},PostDated:{2},Final:{3}",
                row.OpeningTotal, row.PendingTotal, row.PostDatedTotal, row.FinalTotal));
            if (row.VoucherRowDetail != null)
                s.Append(row.VoucherRowDetail.ToString());
            if (row.OnAccounts != null)
                s.AppendLine(row.OnAccounts.ToString());
            return s.ToString();
        }
    }
}
