' Holds movement-analysis keys for stock groups, categories, brands, manufacturers, items, groups,
' ledgers and transfers, plus a commission entry.
Namespace WID.Reports
Public Class MovementAnalysis
    Public Const StockGroupAnalysis As String = "{6F4F7EFA-330D-464B-9A87-429CEDEAC47C}"
    Public Const CategoryAnalysis As String = "{5D8D9539-A517-4708-A28E-3FA0BE628F34}"
    Public Const BrandAnalysis As String = "{5X8D9539-A517-4708-A28E-3FA0BE628F34}"
    Public Const ManufacturerAnalysis As String = "{5Y8D9539-A517-4708-A28E-3FA0BE628F34}"
    Public Const StockItemAnalysis As String = "{FDB05A55-948E-46D8-80B4-CFCBFB5EA721}"
    ''' <summary>
    ''' GroupAnalysis and StockGroupAnalysis are different keys.
    ''' </summary>
    Public Const GroupAnalysis As String = "{6D011EB4-358F-4CED-BB00-04C78FA5EE3E}"
    Public Const LedgerAnalysis As String = "{B44B1556-8680-44E7-A0C3-370117786ECE}"
    ''' <summary>
    ''' TransferAnalysis is separate from InventoryBooks.StockTransfers.
    ''' </summary>
    Public Const TransferAnalysis As String = "{615F0293-8F03-4CA7-BC8B-B9D868E4DD81}"
    'Commission ledger analysis
    Public Const CommissionLedgerAnalysis As String = "{A48145DC-8203-48d9-9AE2-CF95372EBCCA}"
End Class
End Namespace
