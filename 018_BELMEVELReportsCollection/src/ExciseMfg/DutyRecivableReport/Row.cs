/*
 * Pairs a description with a decimal amount as one row of a listing, with no logic; an unset row
 * has a null Description and an Amount of 0.
 */
using System;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyRecivableReport
{
	[Serializable()]
	public class Row 
	{
		#region "Local variables"

		private string mDescription ;
		private decimal mAmount ;
		#endregion "Local variables"

		#region "Public Properties"
		public string Description
		{
			get { return mDescription; }
			set { mDescription = value; }
		}
		public decimal Amount
		{
			get { return mAmount; }
			set { mAmount = value; }
		}
		#endregion "Public Properties"
	}
}
