/*
 * Holds one summary row as a free-form row-type string plus six parallel groups of decimal totals,
 * each group carrying the same thirteen duty heads. The groups are named by the prefixes M, I, SI,
 * FSD, SSD and R. Every value is exposed through a plain get/set property that reads or writes its
 * backing field directly, with no validation, rounding or cross-field arithmetic. Callers fill the
 * properties in any order and read them back later, so the object only carries state between them.
 * Keeping all six groups in step is what lets callers treat any prefix alike.
 */
using System;
using System.Data.OleDb;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
{
    /// <summary>
    /// Marking the type serializable lets the runtime formatters copy every instance field, private
    /// ones included, so the 78 decimals and the row-type string travel together. Field names form
    /// part of that serialized shape. Renaming, removing or retyping a private field can therefore
    /// stop previously stored instances from deserializing, even though no public property changes.
    /// </summary>
    [Serializable()]
    public class SummaryRow
    {
        /// <summary>
        /// First group of backing fields, read and written only through the M-prefixed properties.
        /// As decimal fields they start at 0m on construction, never null. A row whose M values
        /// were never set reads as thirteen zeros, so a zero cannot tell an unset head from one
        /// that genuinely totalled zero.
        /// </summary>
        private decimal mMSumCenvat;
        private decimal mMSumSED;
        private decimal mMSumAEDTTA;
        private decimal mMSumAEDGSI;
        private decimal mMSumADE;
        private decimal mMSumCVD;
        private decimal mMSumEducationCess;
        private decimal mMSumAEDTTW;
        private decimal mMSumNCCD;
        private decimal mMSumSecondaryEducationCess;
        private decimal mMSumSAD;
        private decimal mMSumEducationCessOnCVD;
        private decimal mMSumSecondaryEducationCessOnCVD;


        private decimal mISumCenvat;
        private decimal mISumSED;
        private decimal mISumAEDTTA;
        private decimal mISumAEDGSI;
        private decimal mISumADE;
        private decimal mISumCVD;
        private decimal mISumEducationCess;
        private decimal mISumAEDTTW;
        private decimal mISumNCCD;
        private decimal mISumSecondaryEducationCess;
        private decimal mISumSAD;
        private decimal mISumEducationCessOnCVD;
        private decimal mISumSecondaryEducationCessOnCVD;


        /// <summary>
        /// The SI group keeps the same thirteen-head layout. Decimal stores base-ten values
        /// exactly, so totals such as 0.1m plus 0.2m held here compare equal to 0.3m, which binary
        /// floating point would not guarantee.
        /// </summary>
        private decimal mSISumCenvat;
        private decimal mSISumSED;
        private decimal mSISumAEDTTA;
        private decimal mSISumAEDGSI;
        private decimal mSISumADE;
        private decimal mSISumCVD;
        private decimal mSISumEducationCess;
        private decimal mSISumAEDTTW;
        private decimal mSISumNCCD;
        private decimal mSISumSecondaryEducationCess;
        private decimal mSISumSAD;
        private decimal mSISumEducationCessOnCVD;
        private decimal mSISumSecondaryEducationCessOnCVD;

        /// <summary>
        /// The FSD group has the same layout. Nothing here limits sign or range, so negative totals
        /// are stored exactly as given. Any caller that accumulates into these fields gets an
        /// OverflowException from decimal addition past roughly 7.9e28, rather than a wrapped
        /// value.
        /// </summary>
        private decimal mFSDSumCenvat;
        private decimal mFSDSumSED;
        private decimal mFSDSumAEDTTA;
        private decimal mFSDSumAEDGSI;
        private decimal mFSDSumADE;
        private decimal mFSDSumCVD;
        private decimal mFSDSumEducationCess;
        private decimal mFSDSumAEDTTW;
        private decimal mFSDSumNCCD;
        private decimal mFSDSumSecondaryEducationCess;
        private decimal mFSDSumSAD;
        private decimal mFSDSumEducationCessOnCVD;
        private decimal mFSDSumSecondaryEducationCessOnCVD;


        /// <summary>
        /// The SSD group has the same thirteen heads. Like the other groups it depends on no other
        /// field, so setting one SSD value leaves every other group untouched.
        /// </summary>
        private decimal mSSDSumCenvat;
        private decimal mSSDSumSED;
        private decimal mSSDSumAEDTTA;
        private decimal mSSDSumAEDGSI;
        private decimal mSSDSumADE;
        private decimal mSSDSumCVD;
        private decimal mSSDSumEducationCess;
        private decimal mSSDSumAEDTTW;
        private decimal mSSDSumNCCD;
        private decimal mSSDSumSecondaryEducationCess;
        private decimal mSSDSumSAD;
        private decimal mSSDSumEducationCessOnCVD;
        private decimal mSSDSumSecondaryEducationCessOnCVD;


        /// <summary>
        /// The R group is the last of the six and follows the same layout. No code in this type
        /// derives R values from the other groups. Whatever the setters receive is exactly what the
        /// getters return.
        /// </summary>
        private decimal mRSumCenvat;
        private decimal mRSumSED;
        private decimal mRSumAEDTTA;
        private decimal mRSumAEDGSI;
        private decimal mRSumADE;
        private decimal mRSumCVD;
        private decimal mRSumEducationCess;
        private decimal mRSumAEDTTW;
        private decimal mRSumNCCD;
        private decimal mRSumSecondaryEducationCess;
        private decimal mRSumSAD;
        private decimal mRSumEducationCessOnCVD;
        private decimal mRSumSecondaryEducationCessOnCVD;

        /// <summary>
        /// The row-type tag is the only reference-typed field. Unlike the decimals it starts as
        /// null, so a caller that reads RowType before any assignment must be ready for null rather
        /// than an empty string.
        /// </summary>
        private string mRowType;
        /// <summary>
        /// Accepts any string, including null or empty, without checking it against a fixed set of
        /// values. Whatever meaning a row type carries is decided entirely by the code that sets
        /// and reads it.
        /// </summary>
        public string RowType
        {
            get { return mRowType; }
            set { mRowType = value; }
        }

        /// <summary>
        /// The M properties are declared in a different order from their backing fields (ADE first
        /// here, Cenvat first above). Each getter still returns the field of the same suffix, and
        /// each setter overwrites it whole. For example, setting MSumCVD to 12.50m and reading it
        /// back yields 12.50m, trailing zero and scale preserved.
        /// </summary>
        public decimal MSumADE
        {
            get { return mMSumADE; }
            set { mMSumADE = value; }
        }
        public decimal MSumAEDTTA
        {
            get { return mMSumAEDTTA; }
            set { mMSumAEDTTA = value; }
        }

        public decimal MSumAEDGSI
        {
            get { return mMSumAEDGSI; }
            set { mMSumAEDGSI = value; }
        }

        public decimal MSumAEDTTW
        {
            get { return mMSumAEDTTW; }
            set { mMSumAEDTTW = value; }
        }

        public decimal MSumCenvat
        {
            get { return mMSumCenvat; }
            set { mMSumCenvat = value; }
        }
        public decimal MSumCVD
        {
            get { return mMSumCVD; }
            set { mMSumCVD = value; }
        }
        public decimal MSumEducationCess
        {
            get { return mMSumEducationCess; }
            set { mMSumEducationCess = value; }
        }
        public decimal MSumNCCD
        {
            get { return mMSumNCCD; }
            set { mMSumNCCD = value; }
        }
        public decimal MSumSAD
        {
            get { return mMSumSAD; }
            set { mMSumSAD = value; }
        }
        public decimal MSumSED
        {
            get { return mMSumSED; }
            set { mMSumSED = value; }
        }
        public decimal MSumSecondaryEducationCess
        {
            get { return mMSumSecondaryEducationCess; }
            set { mMSumSecondaryEducationCess = value; }
        }

        public decimal MSumEducationCessOnCVD
        {
            get { return mMSumEducationCessOnCVD; }
            set { mMSumEducationCessOnCVD = value; }
        }

        public decimal MSumSecondaryEducationCessOnCVD
        {
            get { return mMSumSecondaryEducationCessOnCVD; }
            set { mMSumSecondaryEducationCessOnCVD = value; }
        }

        public decimal ISumADE
        {
            get { return mISumADE; }
            set { mISumADE = value; }
        }
        public decimal ISumAEDTTA
        {
            get { return mISumAEDTTA; }
            set { mISumAEDTTA = value; }
        }

        public decimal ISumAEDGSI
        {
            get { return mISumAEDGSI; }
            set { mISumAEDGSI = value; }
        }

        public decimal ISumAEDTTW
        {
            get { return mISumAEDTTW; }
            set { mISumAEDTTW = value; }
        }

        public decimal ISumCenvat
        {
            get { return mISumCenvat; }
            set { mISumCenvat = value; }
        }
        public decimal ISumCVD
        {
            get { return mISumCVD; }
            set { mISumCVD = value; }
        }
        public decimal ISumEducationCess
        {
            get { return mISumEducationCess; }
            set { mISumEducationCess = value; }
        }
        public decimal ISumNCCD
        {
            get { return mISumNCCD; }
            set { mISumNCCD = value; }
        }
        public decimal ISumSAD
        {
            get { return mISumSAD; }
            set { mISumSAD = value; }
        }
        public decimal ISumSED
        {
            get { return mISumSED; }
            set { mISumSED = value; }
        }
        public decimal ISumSecondaryEducationCess
        {
            get { return mISumSecondaryEducationCess; }
            set { mISumSecondaryEducationCess = value; }
        }
        public decimal ISumEducationCessOnCVD
        {
            get { return mISumEducationCessOnCVD; }
            set { mISumEducationCessOnCVD = value; }
        }
        public decimal ISumSecondaryEducationCessOnCVD
        {
            get { return mISumSecondaryEducationCessOnCVD; }
            set { mISumSecondaryEducationCessOnCVD = value; }
        }

        /// <summary>
        /// The SI properties are pass-throughs to their matching SI fields. Reading a property
        /// never changes state, so getters can be called repeatedly or in any order without side
        /// effects.
        /// </summary>
        public decimal SISumADE
        {
            get { return mSISumADE; }
            set { mSISumADE = value; }
        }
        public decimal SISumAEDTTA
        {
            get { return mSISumAEDTTA; }
            set { mSISumAEDTTA = value; }
        }

        public decimal SISumAEDGSI
        {
            get { return mSISumAEDGSI; }
            set { mSISumAEDGSI = value; }
        }

        public decimal SISumAEDTTW
        {
            get { return mSISumAEDTTW; }
            set { mSISumAEDTTW = value; }
        }

        public decimal SISumCenvat
        {
            get { return mSISumCenvat; }
            set { mSISumCenvat = value; }
        }
        public decimal SISumCVD
        {
            get { return mSISumCVD; }
            set { mSISumCVD = value; }
        }
        public decimal SISumEducationCess
        {
            get { return mSISumEducationCess; }
            set { mSISumEducationCess = value; }
        }
        public decimal SISumNCCD
        {
            get { return mSISumNCCD; }
            set { mSISumNCCD = value; }
        }
        public decimal SISumSAD
        {
            get { return mSISumSAD; }
            set { mSISumSAD = value; }
        }
        public decimal SISumSED
        {
            get { return mSISumSED; }
            set { mSISumSED = value; }
        }
        public decimal SISumSecondaryEducationCess
        {
            get { return mSISumSecondaryEducationCess; }
            set { mSISumSecondaryEducationCess = value; }
        }

        public decimal SISumEducationCessOnCVD
        {
            get { return mSISumEducationCessOnCVD; }
            set { mSISumEducationCessOnCVD = value; }
        }

        public decimal SISumSecondaryEducationCessOnCVD
        {
            get { return mSISumSecondaryEducationCessOnCVD; }
            set { mSISumSecondaryEducationCessOnCVD = value; }
        }

        /// <summary>
        /// The FSD properties are pass-throughs to the FSD fields. A value such as -3.75m assigned
        /// to FSDSumADE comes back unchanged as -3.75m, because no setter clamps, rounds or rejects
        /// input.
        /// </summary>
        public decimal FSDSumADE
        {
            get { return mFSDSumADE; }
            set { mFSDSumADE = value; }
        }
        public decimal FSDSumAEDTTA
        {
            get { return mFSDSumAEDTTA; }
            set { mFSDSumAEDTTA = value; }
        }

        public decimal FSDSumAEDGSI
        {
            get { return mFSDSumAEDGSI; }
            set { mFSDSumAEDGSI = value; }
        }

        public decimal FSDSumAEDTTW
        {
            get { return mFSDSumAEDTTW; }
            set { mFSDSumAEDTTW = value; }
        }

        public decimal FSDSumCenvat
        {
            get { return mFSDSumCenvat; }
            set { mFSDSumCenvat = value; }
        }
        public decimal FSDSumCVD
        {
            get { return mFSDSumCVD; }
            set { mFSDSumCVD = value; }
        }
        public decimal FSDSumEducationCess
        {
            get { return mFSDSumEducationCess; }
            set { mFSDSumEducationCess = value; }
        }
        public decimal FSDSumNCCD
        {
            get { return mFSDSumNCCD; }
            set { mFSDSumNCCD = value; }
        }
        public decimal FSDSumSAD
        {
            get { return mFSDSumSAD; }
            set { mFSDSumSAD = value; }
        }
        public decimal FSDSumSED
        {
            get { return mFSDSumSED; }
            set { mFSDSumSED = value; }
        }
        public decimal FSDSumSecondaryEducationCess
        {
            get { return mFSDSumSecondaryEducationCess; }
            set { mFSDSumSecondaryEducationCess = value; }
        }
        public decimal FSDSumEducationCessOnCVD
        {
            get { return mFSDSumEducationCessOnCVD; }
            set { mFSDSumEducationCessOnCVD = value; }
        }
        public decimal FSDSumSecondaryEducationCessOnCVD
        {
            get { return mFSDSumSecondaryEducationCessOnCVD; }
            set { mFSDSumSecondaryEducationCessOnCVD = value; }
        }

        /// <summary>
        /// The SSD properties wrap the SSD fields one to one. Thirteen properties here match the
        /// thirteen fields declared in the SSD field block.
        /// </summary>
        public decimal SSDSumADE
        {
            get { return mSSDSumADE; }
            set { mSSDSumADE = value; }
        }
        public decimal SSDSumAEDTTA
        {
            get { return mSSDSumAEDTTA; }
            set { mSSDSumAEDTTA = value; }
        }

        public decimal SSDSumAEDGSI
        {
            get { return mSSDSumAEDGSI; }
            set { mSSDSumAEDGSI = value; }
        }

        public decimal SSDSumAEDTTW
        {
            get { return mSSDSumAEDTTW; }
            set { mSSDSumAEDTTW = value; }
        }

        public decimal SSDSumCenvat
        {
            get { return mSSDSumCenvat; }
            set { mSSDSumCenvat = value; }
        }
        public decimal SSDSumCVD
        {
            get { return mSSDSumCVD; }
            set { mSSDSumCVD = value; }
        }
        public decimal SSDSumEducationCess
        {
            get { return mSSDSumEducationCess; }
            set { mSSDSumEducationCess = value; }
        }
        public decimal SSDSumNCCD
        {
            get { return mSSDSumNCCD; }
            set { mSSDSumNCCD = value; }
        }
        public decimal SSDSumSAD
        {
            get { return mSSDSumSAD; }
            set { mSSDSumSAD = value; }
        }
        public decimal SSDSumSED
        {
            get { return mSSDSumSED; }
            set { mSSDSumSED = value; }
        }
        public decimal SSDSumSecondaryEducationCess
        {
            get { return mSSDSumSecondaryEducationCess; }
            set { mSSDSumSecondaryEducationCess = value; }
        }
        public decimal SSDSumEducationCessOnCVD
        {
            get { return mSSDSumEducationCessOnCVD; }
            set { mSSDSumEducationCessOnCVD = value; }
        }
        public decimal SSDSumSecondaryEducationCessOnCVD
        {
            get { return mSSDSumSecondaryEducationCessOnCVD; }
            set { mSSDSumSecondaryEducationCessOnCVD = value; }
        }

        /// <summary>
        /// The R properties close the set of six groups, again as direct one-to-one wrappers over
        /// the R fields.
        /// </summary>
        public decimal RSumADE
        {
            get { return mRSumADE; }
            set { mRSumADE = value; }
        }
        public decimal RSumAEDTTA
        {
            get { return mRSumAEDTTA; }
            set { mRSumAEDTTA = value; }
        }

        public decimal RSumAEDGSI
        {
            get { return mRSumAEDGSI; }
            set { mRSumAEDGSI = value; }
        }

        public decimal RSumAEDTTW
        {
            get { return mRSumAEDTTW; }
            set { mRSumAEDTTW = value; }
        }

        public decimal RSumCenvat
        {
            get { return mRSumCenvat; }
            set { mRSumCenvat = value; }
        }
        public decimal RSumCVD
        {
            get { return mRSumCVD; }
            set { mRSumCVD = value; }
        }
        public decimal RSumEducationCess
        {
            get { return mRSumEducationCess; }
            set { mRSumEducationCess = value; }
        }
        public decimal RSumNCCD
        {
            get { return mRSumNCCD; }
            set { mRSumNCCD = value; }
        }
        public decimal RSumSAD
        {
            get { return mRSumSAD; }
            set { mRSumSAD = value; }
        }
        public decimal RSumSED
        {
            get { return mRSumSED; }
            set { mRSumSED = value; }
        }
        public decimal RSumSecondaryEducationCess
        {
            get { return mRSumSecondaryEducationCess; }
            set { mRSumSecondaryEducationCess = value; }
        }
        public decimal RSumEducationCessOnCVD
        {
            get { return mRSumEducationCessOnCVD; }
            set { mRSumEducationCessOnCVD = value; }
        }
        /// <summary>
        /// This is the last of the 78 decimal properties. A new duty head needs a field and a
        /// property in every one of the six groups to keep them parallel, and the new fields also
        /// change the serialized shape.
        /// </summary>
        public decimal RSumSecondaryEducationCessOnCVD
        {
            get { return mRSumSecondaryEducationCessOnCVD; }
            set { mRSumSecondaryEducationCessOnCVD = value; }
        }
    }

}
