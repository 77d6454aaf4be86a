' Lists inventory-book keys under BELMEVEL.WID.Reports, from stock item and transfer views to
' order books and the custom extract, worksheet, quotation and invoice entries, each read through
' InventoryBooks without an instance.
Namespace WID.Reports
Public Class InventoryBooks
    Public Const StockItem As String = "{C2C78581-94F8-44D7-B750-15ED77D033DA}"
    ''' <summary>
    ''' AccountBooks also has a GroupSummary with another value, so qualify by class.
    ''' </summary>
    Public Const GroupSummary As String = "{1895B08A-A5BF-44EC-B13C-EC25DAE24BC4}"
    Public Const StockTransfers As String = "{57328EEB-160A-4406-AEB3-27C70D5E1B86}"
    Public Const AgeingAnalysis As String = "{74A3C0BF-5405-439B-8C95-CBBBD612BCDB}"
    Public Const PhysicalStockRegister As String = "{FB165EF2-4974-4C23-98DF-719F8012E4D1}"
    ''' <summary>
    ''' The order books are report keys, separate from Vouchers.Inventory.SalesOrder and
    ''' PurchaseOrder.
    ''' </summary>
    Public Const SalesOrderBook As String = "{183E7B68-838A-49C3-BEF5-5C7DAFCA2F69}"
    Public Const PurchaseOrderBook As String = "{3FA148F3-6EAF-4529-937E-D806C763D6B4}"
    'Custom reports
    Public Const InventoryExtract As String = "{B31B7433-6E7F-43EC-B848-0677DD1C866C}"
    'Stock voucher report
    Public Const StockVoucher As String = "{68739D5D-7165-4f96-AB65-FADE8F4F579F}"
    'Physical inventory worksheet
    Public Const PhysicalInventoryWorksheet As String = "{fbc1a6d0-e5dd-407a-93f3-87ca1699bb80}"
    'Sales quotation book
    Public Const SalesQuotationBook As String = "{c650efdb-c9f6-4ee9-958f-c188ec4d22f4}"
    'Invoice generation report
    Public Const InvoiceGeneration As String = "{2FAB8DB4-2149-4ee1-9CB6-C16D6ACDE47B}"
End Class
End Namespace
