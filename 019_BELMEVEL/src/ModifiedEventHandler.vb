''' <summary>
''' Called when a data source is to be reloaded for a new date range.
''' </summary>
Public Delegate Sub ModifiedEventHandler(ByVal startDate As DateTime?, ByVal endDate As DateTime?)
