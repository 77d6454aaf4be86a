namespace BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction
{
	/// <summary>
	/// Factory details with the production rows and their stored total quantity.
	/// </summary>
	public interface IData
	{
		decimal TotalQuantity { get; set; }
		string NameOfFactory { get; set; }
		string Address { get; set; }
        RowCollection ItemRows { get; set; }
		new string ToString();
	}
}
