/*
 * Holds one set of figures for a goods duty-credit abstract over a period for a named company. For
 * each of seven duty heads (CENVAT, SED, AEDTTA, AEDCST, AddlDuty, OtherCess, CVD) it keeps four
 * amounts: opening balance, credit taken, credit utilised and closing balance. The class only
 * stores values and never adds, checks or reconciles them, so whatever fills it must set each
 * closing balance itself; any amount left unset reads as zero.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.GoodsRule7Abstract
{
    [Serializable]
    public class Data
    {
        DateTime mFromDate;
        DateTime mToDate;
        string mCompanyName;
        decimal mOpBalCENVAT;
        decimal mOpBalSED;
        decimal mOpBalAEDTTA;
        decimal mOpBalAEDCST;
        decimal mOpBalAddlDuty;
        decimal mOpBalOtherCess;
        decimal mOpBalCVD;
        decimal mCrTakenCENVAT;
        decimal mCrTakenSED;
        decimal mCrTakenAEDTTA;
        decimal mCrTakenAEDCST;
        decimal mCrTakenAddlDuty;
        decimal mCrTakenOtherCess;
        decimal mCrTakenCVD;

        decimal mCrUtilCENVAT;
        decimal mCrUtilSED;
        decimal mCrUtilAEDTTA;
        decimal mCrUtilAEDCST;
        decimal mCrUtilAddlDuty;
        decimal mCrUtilOtherCess;
        decimal mCrUtilCVD;

        decimal mClBalCENVAT;
        decimal mClBalSED;
        decimal mClBalAEDTTA;
        decimal mClBalAEDCST;
        decimal mClBalAddlDuty;
        decimal mClBalOtherCess;
        decimal mClBalCVD;


        /// <summary>
        /// The reporting period; an unset date reads as DateTime.MinValue, and nothing here checks
        /// that FromDate comes before ToDate.
        /// </summary>
        public DateTime FromDate { get; set; }
        public DateTime ToDate { get; set; }
        public string CompanyName { get; set; }
        /// <summary>
        /// Opening balances per duty head; the same seven suffixes repeat in the taken, utilised
        /// and closing groups below, so a new duty head needs a property in all four groups.
        /// </summary>
        public decimal OpBalCENVAT { get; set; }
        public decimal OpBalSED { get; set; }
        public decimal OpBalAEDTTA { get; set; }
        public decimal OpBalAEDCST { get; set; }
        public decimal OpBalAddlDuty { get; set; }
        public decimal OpBalOtherCess { get; set; }
        public decimal OpBalCVD { get; set; }
        public decimal CrTakenCENVAT { get; set; }
        public decimal CrTakenSED { get; set; }
        public decimal CrTakenAEDTTA { get; set; }
        public decimal CrTakenAEDCST { get; set; }
        public decimal CrTakenAddlDuty { get; set; }
        public decimal CrTakenOtherCess { get; set; }
        public decimal CrTakenCVD { get; set; }
        public decimal CrUtilCENVAT { get; set; }
        public decimal CrUtilSED { get; set; }
        public decimal CrUtilAEDTTA { get; set; }
        public decimal CrUtilAEDCST { get; set; }
        public decimal CrUtilAddlDuty { get; set; }
        public decimal CrUtilOtherCess { get; set; }
        public decimal CrUtilCVD { get; set; }
        /// <summary>
        /// Closing balances are stored as given and are not derived from the opening, taken and
        /// utilised amounts above.
        /// </summary>
        public decimal ClBalCENVAT { get; set; }
        public decimal ClBalSED { get; set; }
        public decimal ClBalAEDTTA { get; set; }
        public decimal ClBalAEDCST { get; set; }
        public decimal ClBalAddlDuty { get; set; }
        public decimal ClBalOtherCess { get; set; }
        public decimal ClBalCVD { get; set; }

        /// <summary>
        /// Defers to object.ToString, so it returns the full type name rather than any of the
        /// figures.
        /// </summary>
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
