using System;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    /// <summary>
    /// A register row of one voucher, with whether the voucher is in force or cancelled.
    /// </summary>
    [Serializable]
    public class VoucherRow : SubRow
    {
        public BELMEVEL.ENUM_STATUS Status { get; set; }
    }
}
