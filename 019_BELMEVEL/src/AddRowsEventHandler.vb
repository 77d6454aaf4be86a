''' <summary>
''' Fills a ListDataSource with the rows of the given date range.
''' </summary>
Public Delegate Sub AddRowsEventHandler(Of T)(ByVal list As ListDataSource(Of T), ByVal startDate As DateTime?, ByVal endDate As DateTime?)
