using System;
using System.Collections.Generic;

namespace BELMEVEL.Reports.Collection.DayBook
{
    /// <summary>
    /// A day book's data: one VoucherData per ledger (or class) the report covers.
    /// </summary>
    [Serializable]
    public class Data
    {
        private readonly List<VoucherData> mVoucherData = new List<VoucherData>();

        public List<VoucherData> VoucherData { get { return mVoucherData; } }
    }
}
