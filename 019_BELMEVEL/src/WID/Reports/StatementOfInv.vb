' Holds fixed, brace-wrapped GUID strings that act as report keys for the statement-of-inventory
' reports, one Public Const per report.
Namespace WID.Reports
''' <summary>
''' Statement-of-inventory reports. Godowns here is a report key, distinct from
''' Masters.Inventory.Godowns.
''' </summary>
Public Class StatementOfInv
    ''' <summary>
    ''' Const values are compiled into any assembly that reads them, so callers in other assemblies
    ''' see a changed key only after they are rebuilt.
    ''' </summary>
    Public Const Godowns As String = "{7A076CE2-D2CF-46B3-A0A9-5AF94E5DDB4E}"
    Public Const Categories As String = "{05CF3D3B-E1E5-41A1-AB07-F0DD06E3A05E}"
    Public Const StockQuery As String = "{7AF4FC2F-DEF8-4C5A-B4B9-BF46EDC1866C}"
    'Cost estimation
    Public Const CostEstimation As String = "{57F17DA9-53F5-46FD-B98A-1C0C1C40A28A}"
    Public Const SalesOrderSummary As String = "{9954240C-D6A0-4B09-BBD0-65A9DEFC81D6}"
    Public Const PurchaseOrderSummary As String = "{9886CDBC-E7D8-4145-93AC-9EE5EC1B1609}"
    Public Const ReorderStatus As String = "{2C8CAB50-B2E8-48DE-BEEF-8300639A4FA0}"
    'Pending purchase bills
    Public Const PurchaseBillsPending As String = "{DAEEA675-12D3-42D7-82AB-B4742818431F}"
    ''' <summary>
    ''' This is the sales-side counterpart of PurchaseBillsPending.
    ''' </summary>
    Public Const SaleBillsPending As String = "{35A876A3-EB32-4B2C-931B-EE0F61CD133E}"
End Class
End Namespace
