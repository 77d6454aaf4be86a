/*
 * Groups the stock summary columns for one column group: opening, inward, outward, closing,
 * consumption and other transfers, each a Column, with an integer ID and a string ColumnID.
 * ToString writes the ID and then four labelled sections in a fixed order: Inward, Outward,
 * Opening and Closing. Consumption, OtherTransfers and ColumnID are left out of that text.
 */
using System;
using System.Text;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;

namespace BELMEVEL.Reports.Collection.StockSummary
{    
    [Serializable]
    public class ColGroup : IColGroup
    {
        #region Implementation
        /// <summary>
        /// A string key kept alongside the integer ID; nothing here ties the two together or checks
        /// either for uniqueness.
        /// </summary>
        private string mColumnID;
        public string ColumnID
        {
            get
            {
                return this.mColumnID;
            }
            set
            {
                this.mColumnID = value;
            }
        }

        private int mID;
        public int ID
        {
            get
            {
                return mID;
            }
            set
            {
                mID = value;
            }
        }

        /// <summary>
        /// Each Column reference is null until assigned, since no instance is created for it.
        /// </summary>
        private Column mOtherTransfers;
        public Column OtherTransfers
        {
            get
            {
                return mOtherTransfers;
            }
            set
            {
                mOtherTransfers = value;
            }
        }

        private Column mConsumption;
        public Column Consumption
        {
            get
            {
                return mConsumption;
            }
            set
            {
                mConsumption = value;
            }
        }

        private Column mClosing;
        public Column Closing
        {
            get
            {
                return mClosing;
            }
            set
            {
                mClosing = value;
            }
        }

        private Column mOpening;
        public Column Opening
        {
            get
            {
                return mOpening;
            }
            set
            {
                mOpening = value;
            }
        }

        private Column mOutward;
        public Column Outward
        {
            get
            {
                return mOutward;
            }
            set
            {
                mOutward = value;
            }
        }

        private Column mInward;
        public Column Inward
        {
            get
            {
                return mInward;
            }
            set
            {
                mInward = value;
            }
        }
        #endregion

        #region Constructor

        /// <summary>
        /// Leaves every Column null, so Inward, Outward, Opening and Closing must be set before
        /// ToString is called.
        /// </summary>
        public ColGroup()
        {
        }
        #endregion

        #region Overrides

        public override string ToString()
        {
            StringBuilder strSBuilder = new StringBuilder();

            // The ID comes first on its own line; ID 3 gives "3", then a newline, then the Inward
            // heading.
            strSBuilder.Append(this.mID);
            strSBuilder.Append(Environment.NewLine);

            strSBuilder.Append("The Inward details are");
            strSBuilder.Append(Environment.NewLine);
            // Calls ToString on the column directly, so a null Inward throws
            // NullReferenceException, and the same holds for the three sections below.
            strSBuilder.Append(this.mInward.ToString());
            strSBuilder.Append(Environment.NewLine);

            strSBuilder.Append("The Outward details are");
            strSBuilder.Append(Environment.NewLine);
            strSBuilder.Append(this.mOutward.ToString());
            strSBuilder.Append(Environment.NewLine);

            strSBuilder.Append("The Opening details are");
            strSBuilder.Append(Environment.NewLine);
            strSBuilder.Append(this.mOpening.ToString());
            strSBuilder.Append(Environment.NewLine);

            strSBuilder.Append("The Closing details are");
            strSBuilder.Append(Environment.NewLine);
            strSBuilder.Append(this.mClosing.ToString());
            // Every section ends with a newline, so the result always ends with one.
            strSBuilder.Append(Environment.NewLine);

            return strSBuilder.ToString();
        }
        #endregion
    }

}
