''' <summary>
''' A data source whose rows are refreshed for a date range (see ListDataSourceForVoucher).
''' </summary>
Public Interface IListDataSource
End Interface
