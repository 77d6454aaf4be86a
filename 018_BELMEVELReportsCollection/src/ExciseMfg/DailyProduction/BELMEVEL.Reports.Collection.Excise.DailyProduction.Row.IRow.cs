using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction
{
	/// <summary>
	/// One production entry: an item, its date and its quantity.
	/// </summary>
	public interface IRow
	{
        DateTime MfgDate { get; set; }
        string Description { get; set; }        
		string Symbol { get; set; }
		new string ToString();


        decimal Quantity { get; set; }
        int ItemNo { get; set; }
	}
}
