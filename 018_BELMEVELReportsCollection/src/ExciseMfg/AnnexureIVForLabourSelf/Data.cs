/*
 * Groups an excise annexure's name and report date with its collection of item rows. ToString
 * turns the rows into one string by joining their text with no separator.
 */
using System;
using System.Text;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureIVForLabourSelf
{
    [Serializable]
    public class Data
    {
        /// <summary>
        /// Null until ItemRows is set, which ToString needs.
        /// </summary>
        RowCollection mItemRows;
        /// <summary>
        /// These two fields are public, so callers may set them directly or through Name and
        /// ReportDate; both routes share the same storage. The date is DateTime.MinValue until
        /// assigned.
        /// </summary>
        public DateTime mReportDate;
        public string mName;

        public string Name
        {
            get
            {
                return this.mName;
            }
            set
            {
                this.mName = value;
            }
        }

        public DateTime ReportDate
        {
            get
            {
                return mReportDate;
            }
            set
            {
                this.mReportDate = value;
            }
        }

        public RowCollection ItemRows
        {
            get
            {
                return this.mItemRows;
            }
            set
            {
                this.mItemRows = value;
            }
        }
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            // The foreach throws if ItemRows is null; each item is taken as an object, whatever
            // its row type.
            foreach (object item in ItemRows)
            {
                s.Append(item.ToString());
            }

            return s.ToString();
        }
    }
}
