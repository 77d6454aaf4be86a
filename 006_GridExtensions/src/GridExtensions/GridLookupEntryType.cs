namespace GridExtensions
{
	/// <summary>Where a column lookup entry (DataEntryGrid.InsertLookupEntry) takes its list from.</summary>
	public enum GridLookupEntryType
	{
		FromSource
	}
}
