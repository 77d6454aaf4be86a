/*
 * Serializable row collection whose ToString writes each row Iterate visits on its own line,
 * ending with a newline after the last.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.RG_I
{
	using System;
	using System.Text;
	using BELMEVEL.Reports;
	
	[Serializable]
	public class RowCollection : MyCollection<BELMEVEL.Reports.Collection.ExciseMfg.RG_I.Row>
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
