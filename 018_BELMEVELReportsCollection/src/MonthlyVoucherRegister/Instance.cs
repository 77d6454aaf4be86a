using System;
using System.Collections.Generic;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    /// <summary>
    /// The voucher register being shown: its groups of rows by name (e.g. "Details") and the blocks
    /// of cancelled vouchers added under the monthly rows. One register at a time.
    /// </summary>
    public static class Instance
    {
        private static readonly Dictionary<string, MainRow> groups = new Dictionary<string, MainRow>();
        private static readonly List<SubRow> cancelled = new List<SubRow>();

        /// <summary>The group named name; created empty the first time it is asked for.</summary>
        public static MainRow Group(string name)
        {
            MainRow row;
            if (!groups.TryGetValue(name, out row)) groups[name] = row = new MainRow { VoucherName = name };
            return row;
        }

        /// <summary>Adds an empty block for cancelled vouchers and returns it.</summary>
        public static SubRow AddCancelled()
        {
            SubRow row = new SubRow();
            cancelled.Add(row);
            return row;
        }
    }
}
