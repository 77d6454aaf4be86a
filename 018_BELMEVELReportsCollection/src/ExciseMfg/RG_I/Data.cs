/*
 * Holds the RG_I report's header rows; HeaderRows stays null until assigned.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG_I
{
	[Serializable]
	public class Data
	{
		#region Variables

		private HeaderRowCollection mHeaderRows;
		#endregion

		public HeaderRowCollection HeaderRows
		{
			get{return mHeaderRows;}
			set{mHeaderRows = value;}
		}
	}
}
