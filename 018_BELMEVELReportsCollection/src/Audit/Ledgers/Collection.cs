/*
 * Serializable ledger rows with text dumps: a Row holds one ledger's id, name, opening balance,
 * modification date and user name, RowCollection groups rows, and Data wraps one collection. The
 * only behaviour is ToString, which nests, so Data prints its collection and the collection prints
 * each row in turn.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.Audit.Ledgers
{
	[ Serializable ]
	public class Row
	{
        #region member variables
        private int 	   mId;
        private string   mName;
        private string   mUserName;
        private decimal   mOpeningBalance;
        private DateTime mModifiedDate;
        #endregion member variables

        #region properties
        public int Id
        {
            get{ return mId;}
            set{ mId = value;}
        }


        public string Name
        {
            get{ return mName;}
            set{ mName = value;}
        }


        public decimal OpeningBalance
        {
            get{ return mOpeningBalance;}
            set{ mOpeningBalance = value;}
        }


        public DateTime ModifiedDate
        {
            get{ return mModifiedDate;}
            set{ mModifiedDate = value;}
        }


        public string UserName
        {
            get{ return mUserName;}
            set{ mUserName = value;}
        }

		public override string ToString()
		{
            StringBuilder s;
            s = new StringBuilder();

		    // Fields are joined in a fixed order with ", " separators. A null name or user name
		    // prints as nothing after its "=" because string concatenation treats null as empty.
		    // The decimal and the date use the current culture's default format.
		    s.Append("Row { ");
            s.Append("ID ="                    + mId   + ", ");
			s.Append("Name="                   + mName + ", ");
			s.Append("OpeningBalance="         + mOpeningBalance + ", ");
			s.Append("ModifiedDate="           + mModifiedDate   + ", ");
			s.Append("UserName="               + mUserName);
            s.Append(" }");

            return s.ToString();
		}
        #endregion properties
	}

	[ Serializable ]
	public class RowCollection : MyCollection<Row>
	{
		public override string ToString()
		{
            StringBuilder s;
            s = new StringBuilder();

		    s.Append("RowCollection { ");
            // Each row's text follows the previous one with no separator between rows. Every entry
            // must be non-null, since calling ToString on a null item throws
            // NullReferenceException.
            ForEach( delegate( Row item ){ s.Append( item.ToString() ); } );
            s.Append(" }");

            return s.ToString();
		}
	}

	[ Serializable ]
	public class Data
	{
        #region member variables

        private RowCollection mRows;

        #endregion member variables

        #region properties
        public RowCollection Rows
        {
            get{ return mRows;}
            set{ mRows = value;}
        }

		public override string ToString()
		{
            StringBuilder s;
            s = new StringBuilder();

		    s.Append("Data { ");
            // If Rows was never assigned, mRows is null and the output reads "Data { Rows= }".
            s.Append("Rows="                   + mRows +"");
            s.Append(" }");

            return s.ToString();
		}
        #endregion properties
	}
}
