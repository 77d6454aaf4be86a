/*
 * Holds the header of the RG23CPARTII report: company identity fields, the reporting period, and
 * the basic, cess and CVD amounts for opening, received, total, adjusted and closing, together
 * with the item rows. Every property only stores and returns its value; nothing in this class adds
 * opening and received amounts or works out a closing balance, so callers set each figure
 * themselves. ToString writes the header as one XML document and then appends one XML document per
 * item row.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;


namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23CPARTII
{
    [Serializable]
    public class Data 
    {
        /// <summary>
        /// Starts as null and stays so until a caller assigns ItemRows; ToString then writes only
        /// the header.
        /// </summary>
        private RowCollection mItemRows;
        /// <summary>
        /// Both dates default to the local date at the moment the object is built, so an unset
        /// period covers that single day.
        /// </summary>
        private DateTime mFromDate = DateTime.Today;
        private DateTime mToDate = DateTime.Today;

        //Company
        private string mCompanyName = string.Empty;
        /// <summary>
        /// Company fields start empty, so each is written as an empty element rather than left out
        /// of the XML.
        /// </summary>
        private string mRange = string.Empty;
        private string mDivision = string.Empty;
        private string mCommissionerate = string.Empty;
        private string mExciseNo = string.Empty;
        private string mECCCodeNo = string.Empty;

        //Balances
        private decimal mAbsOpBalBasic=decimal.Zero;
        /// <summary>
        /// All amounts start at zero; a figure never set is written to the XML as 0.
        /// </summary>
        private decimal mAbsOpBalCess = decimal.Zero;
        private decimal mAbsOpBalCVD = decimal.Zero;

        //Received
        private decimal mAbsCrAmountBasic = decimal.Zero;
        private decimal mAbsCrAmountCess = decimal.Zero;
        private decimal mAbsCrAmountCVD = decimal.Zero;

        //Opening+Received
        private decimal mAbsTotalBasic = decimal.Zero;
        /// <summary>
        /// The totals are stored values, not sums: setting the opening or received figures leaves
        /// them unchanged. For example, opening 100 and received 50 still leave AbsTotalBasic at 0
        /// until it is set to 150.
        /// </summary>
        private decimal mAbsTotalCess = decimal.Zero;
        private decimal mAbsTotalCVD = decimal.Zero;

        //Adjusted
        private decimal mAbsDrAmountBasic = decimal.Zero;
        private decimal mAbsDrAmountCess = decimal.Zero;
        private decimal mAbsDrAmountCVD = decimal.Zero;

        //Closing
        private decimal mAbsClosingBalBasic = decimal.Zero;
        /// <summary>
        /// Closing balances are likewise independent of the other fields and must be set to agree
        /// with them.
        /// </summary>
        private decimal mAbsClosingBalCess = decimal.Zero;
        private decimal mAbsClosingBalCVD = decimal.Zero;

        #region "Property"

        #region "Company"

        public DateTime FromDate
        {
            get { return this.mFromDate; }
            set { this.mFromDate = value; }
        }

        public DateTime ToDate
        {
            get { return this.mToDate; }
            set { this.mToDate = value; }
        }

        public string CompanyName
        {
            get { return this.mCompanyName; }
            set { this.mCompanyName = value; }
        }

        public string Range
        {
            get { return this.mRange; }
            set { this.mRange = value; }
        }

        public string Division
        {
            get { return this.mDivision; }
            set { this.mDivision = value; }
        }

        public string Commissionerate
        {
            get { return this.mCommissionerate; }
            set { this.mCommissionerate = value; }
        }

        public string ExciseNo
        {
            get { return this.mExciseNo; }
            set { this.mExciseNo = value; }
        }

        public string ECCCodeNo
        {
            get { return this.mECCCodeNo; }
            set { this.mECCCodeNo = value; }
        }

        #endregion

        #region "Balances"

        public decimal AbsOpBalBasic
        {
            get { return this.mAbsOpBalBasic; }
            set { this.mAbsOpBalBasic = value; }
        }

        public decimal AbsOpBalCess
        {
            get { return this.mAbsOpBalCess; }
            set { this.mAbsOpBalCess = value; }
        }

        public decimal AbsOpBalCVD
        {
            get { return this.mAbsOpBalCVD; }
            set { this.mAbsOpBalCVD = value; }
        }

        #endregion

        #region "Received"

        public decimal AbsCrAmountBasic
        {
            get { return this.mAbsCrAmountBasic; }
            set { this.mAbsCrAmountBasic = value; }
        }

        public decimal AbsCrAmountCess
        {
            get { return this.mAbsCrAmountCess; }
            set { this.mAbsCrAmountCess = value; }
        }

        public decimal AbsCrAmountCVD
        {
            get { return this.mAbsCrAmountCVD; }
            set { this.mAbsCrAmountCVD = value; }
        }

        #endregion

        #region "Total(Opening+Received)"

        public decimal AbsTotalBasic
        {
            get { return this.mAbsTotalBasic; }
            set { this.mAbsTotalBasic = value; }
        }

        public decimal AbsTotalCess
        {
            get { return this.mAbsTotalCess; }
            set { this.mAbsTotalCess = value; }
        }

        public decimal AbsTotalCVD
        {
            get { return this.mAbsTotalCVD; }
            set { this.mAbsTotalCVD = value; }
        }

        #endregion

        #region "Adjusted"

        public decimal AbsDrAmountBasic
        {
            get { return this.mAbsDrAmountBasic; }
            set { this.mAbsDrAmountBasic = value; }
        }

        public decimal AbsDrAmountCess    
        {
            get { return this.mAbsDrAmountCess; }
            set { this.mAbsDrAmountCess = value; }
        }

        public decimal AbsDrAmountCVD
        {
            get { return this.mAbsDrAmountCVD; }
            set { this.mAbsDrAmountCVD = value; }
        }

        #endregion

        #region "Closing"

        public decimal AbsClosingBalBasic
        {
            get { return this.mAbsClosingBalBasic; }
            set { this.mAbsClosingBalBasic = value; }
        }

        public decimal AbsClosingBalCess
        {
            get { return this.mAbsClosingBalCess; }
            set { this.mAbsClosingBalCess = value; }
        }

        public decimal AbsClosingBalCVD
        {
            get { return this.mAbsClosingBalCVD; }
            set { this.mAbsClosingBalCVD = value; }
        }

        #endregion

        /// <summary>
        /// The setter keeps the reference it is given, so later changes to that collection show up
        /// in the next ToString.
        /// </summary>
        public RowCollection ItemRows
        {
            get { return mItemRows; }
            set { mItemRows = value; }
        }
        #endregion

        #region "ToString"

        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // This serializer covers the class's public read-write properties, ItemRows among
            // them, hence the swap that follows.
            XmlSerializer serializer = new XmlSerializer(this.GetType());

            // The rows are written one by one below, so they are kept out of the header XML.
            RowCollection rows = this.mItemRows;
            // With the field null the serializer leaves the ItemRows element out altogether.
            this.mItemRows = null;
            // The finally block puts the rows back even if Serialize throws, so a failed call does
            // not lose them; during the call, though, ItemRows reads null to any other code.
            try
            {
                serializer.Serialize(stream, this);
            }
            finally
            {
                this.mItemRows = rows;
            }

            StringBuilder s = new StringBuilder();

            // When no rows were set, only the header XML is returned.
            if (this.mItemRows != null)
            {
                this.mItemRows.ForEach(

                                delegate(Row item)

                                {

                                    System.IO.MemoryStream itemStream = new System.IO.MemoryStream();

                                    // Each row is serialized by its runtime type as a separate
                                    // document and appended in collection order.
                                    XmlSerializer itemSerializer = new XmlSerializer(item.GetType());

                                    itemSerializer.Serialize(itemStream, item);

                                    byte[] itemarr = itemStream.ToArray();

                                    s.Append(Utility.Data.Text(itemarr));

                                }

                            );

            }
            byte[] arr = stream.ToArray();

            // Header XML comes first and the rows follow, each with its own XML declaration, so
            // the text holds several documents.
            return Utility.Data.Text(arr) + s.ToString();

        }
        #endregion

    }
}
