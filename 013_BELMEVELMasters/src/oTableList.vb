''' <summary>
''' The working tables Extension.RefreshDatatable reloads, each named after its table.
''' </summary>
Public Enum oTableList
    eClosingBalance
End Enum
