/*
 * Holds one row of the CenvatRule7 register of inputs received. It records the receipt date, the
 * document type and a combined document number and date, and the supplier's name, type and
 * SupplierECCNo. It also holds the goods' description and subheading, the quantity, the assessable
 * value and a series of separate duty and cess amounts. Every property is a plain get/set over its
 * own field with no validation and no derived values, so any totals or cross-checks between the
 * duty columns are left to whatever fills or reads the row.
 */
using System;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
{
    /// <summary>
    /// With no custom serialization, binary formatters store every private field, while
    /// XmlSerializer goes through the public read/write properties.
    /// </summary>
    [Serializable]
    public class Row
    {
        #region Interface Member
        /// <summary>
        /// Starts at DateTime.MinValue until InputReceivedDate is set, so an unfilled row still
        /// yields a date rather than null.
        /// </summary>
        System.DateTime mInputReceivedDate;
        string mTypeOfDocument;
        /// <summary>
        /// Number and date are kept together in one string. Nothing here parses or splits them, so
        /// DocumentNoAndDate returns exactly what was stored.
        /// </summary>
        string mDocumentNoandDate;
        string mSupplierName;
        string mSupplierType;
        string mSupplierECCNo;
        string mDescription;
        string mSubheading;
        /// <summary>
        /// All decimal amounts start at zero, so an amount that was never set cannot be told apart
        /// from a true zero.
        /// </summary>
        decimal mAssessableValue;
        decimal mCenvat;
        decimal mSED;
        decimal mAEDTTA;
        decimal mAEDGSI;
        decimal mADE;
        decimal mCVD;
        decimal mQty;
        /// <summary>
        /// EducationCess and SecondaryEducationCess are stored apart from EducationCessOnCVD and
        /// SecondaryEducationCessOnCVD. No link between them, or to CVD, is kept here.
        /// </summary>
        decimal mEducationCess;
        decimal mAEDTTW;
        decimal mNCCD;
        decimal mSecondaryEducationCess;
        decimal mSAD;
        decimal mEducationCessOnCVD;
        decimal mSecondaryEducationCessOnCVD;
        /// <summary>
        /// The serial number is held as a decimal, not an integer, and is assigned by the caller;
        /// rows don't number themselves.
        /// </summary>
        decimal mSrNo;
        public decimal SrNo
        {
            get
            {
                return mSrNo;
            }
            set
            {
                mSrNo = value;
            }
        }
        public DateTime InputReceivedDate
        {
            get
            {
                return mInputReceivedDate;
            }
            set
            {
                mInputReceivedDate = value;
            }
        }

        /// <summary>
        /// String and string are the same type, so the mixed spelling changes nothing.
        /// </summary>
        public String TypeOfDocument
        {
            get
            {

                return mTypeOfDocument;
            }
            set
            {
                mTypeOfDocument = value;
            }
        }

        public String DocumentNoAndDate
        {
            get
            {
                return mDocumentNoandDate;
            }
            set
            {
                mDocumentNoandDate = value;
            }
        }

        public string SupplierName
        {
            get
            {
                return mSupplierName;
            }
            set
            {
                mSupplierName = value;
            }
        }

        public string SupplierType
        {
            get
            {
                return mSupplierType;
            }
            set
            {
                mSupplierType = value;
            }
        }

        public string SupplierECCNo
        {
            get
            {
                return mSupplierECCNo;
            }
            set
            {
                mSupplierECCNo = value;
            }
        }

        public string Description
        {
            get
            {
                return mDescription;
            }
            set
            {
                mDescription = value;
            }
        }

        public string Subheading
        {
            get
            {
                return mSubheading;
            }
            set
            {
                mSubheading = value;
            }
        }
        /// <summary>
        /// Stored as given; no duty field is worked out from it or from Qty.
        /// </summary>
        public decimal AssessableValue
        {
            get
            {
                return mAssessableValue;
            }
            set
            {
                mAssessableValue = value;
            }
        }

        public decimal ADE
        {
            get
            {
                return mADE;
            }
            set
            {
                mADE = value;
            }
        }

        public decimal AEDTTA
        {
            get
            {
                return mAEDTTA;
            }
            set
            {
                mAEDTTA = value;
            }
        }

        public decimal AEDGSI
        {
            get
            {
                return mAEDGSI;
            }
            set
            {
                mAEDGSI = value;
            }
        }
        public decimal AEDTTW
        {
            get
            {
                return mAEDTTW;
            }
            set
            {
                mAEDTTW = value;
            }
        }

        /// <summary>
        /// Like every amount here, Cenvat accepts any decimal, including a negative one, since no
        /// setter checks its input.
        /// </summary>
        public decimal Cenvat
        {
            get
            {
                return mCenvat;
            }
            set
            {
                mCenvat = value;
            }
        }

        public decimal CVD
        {
            get
            {
                return mCVD;
            }
            set
            {
                mCVD = value;
            }
        }

        public decimal EducationCess
        {
            get
            {
                return mEducationCess;
            }
            set
            {
                mEducationCess = value;
            }
        }

        public decimal NCCD
        {
            get
            {
                return mNCCD;
            }
            set
            {
                mNCCD = value;
            }
        }

        public decimal SAD
        {
            get
            {
                return mSAD;
            }
            set
            {
                mSAD = value;
            }
        }
        public decimal SED
        {
            get
            {
                return mSED;
            }
            set
            {
                mSED = value;
            }
        }

        public decimal SecondaryEducationCess
        {
            get
            {
                return mSecondaryEducationCess;
            }
            set
            {
                mSecondaryEducationCess = value;
            }
        }

        public decimal EducationCessOnCVD
        {
            get
            {
                return mEducationCessOnCVD;
            }
            set
            {
                mEducationCessOnCVD = value;
            }
        }

        public decimal SecondaryEducationCessOnCVD
        {
            get
            {
                return this.mSecondaryEducationCessOnCVD;
            }
            set
            {
                this.mSecondaryEducationCessOnCVD = value;
            }
        }

        /// <summary>
        /// Holds the quantity alone; the row has no unit field.
        /// </summary>
        public decimal Qty
        {
            get
            {
                return mQty;
            }
            set
            {
                mQty = value;
            }
        }
        #endregion
    }
}
