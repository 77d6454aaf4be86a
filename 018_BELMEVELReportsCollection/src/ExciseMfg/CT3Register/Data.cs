/*
 * Holds the CT3 register's item rows and prints them as text between a start banner line and an
 * end banner line.
 */
using System;
using DRADEREL;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CT3Register
{
	[Serializable()]
	public class Data
	{
		#region Private Variable
		private RowCollection mItemRows;
		#endregion

		#region Public Property Accessors

		public RowCollection ItemRows
		{
			get { return mItemRows; }
			set	{mItemRows = value; }
		}
		
		#endregion

		public override string ToString()
		{
			StringBuilder str = new StringBuilder("**************CT3 starts******************");
			str.Append(Environment.NewLine);
			// With no rows set, the output is only the two banners. Rows are appended with no
			// separator, so line breaks must come from each row's own text.
			if(mItemRows != null)
				foreach(Row row in mItemRows)
				{
					str.Append(row.ToString());
				}			
			str.Append("**************CT3 ends******************");
			return str.ToString();
		}
	}

}
