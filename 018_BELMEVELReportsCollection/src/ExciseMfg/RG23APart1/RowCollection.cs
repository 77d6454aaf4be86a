/*
 * Typed serializable collection of rows whose ToString joins each visited row's text with a
 * trailing newline, giving an empty string when empty.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23APart1
{
	using System;
	using System.Text;
	using BELMEVEL.Reports;
	
	[Serializable]
	public class RowCollection : MyCollection<BELMEVEL.Reports.Collection.ExciseMfg.RG23APart1.Row>
	{
		
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			this.Iterate(item => {
				s.Append(item.ToString());s.Append("\n");
			});
			return s.ToString();
		}
		
	}
}
