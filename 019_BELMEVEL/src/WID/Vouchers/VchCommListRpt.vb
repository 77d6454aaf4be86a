' Declares voucher-type keys under BELMEVEL.WID.Vouchers in two classes: Accounts with ten
' accounting kinds and Inventory with fourteen inventory kinds. Each member is a Const read
' without an instance and compiled into callers.
Namespace WID.Vouchers
Public Class Accounts
    Public Const Contra As String = "{1C49A6D2-8E91-43A6-963C-CC1EAD4766A2}"
    Public Const Payment As String = "{DB9EB5F9-B98C-4692-9B89-A76EC6FC61C8}"
    Public Const Receipt As String = "{0C46555E-E1E7-4FF6-A5B4-0BCB68C4BBAC}"
    Public Const Journal As String = "{F4CD021B-054C-4748-8DAA-F6BB4D9B73F0}"
    ''' <summary>
    ''' Sales, Purchase, CreditNote and DebitNote differ in value from the invoice-mode keys in
    ''' Inventory, so the two modes are told apart by key.
    ''' </summary>
    Public Const Sales As String = "{88F6B1F4-11D5-46C6-BABD-CBF715D0B48C}"
    Public Const CreditNote As String = "{85FA83AE-737E-4287-87F2-3EA283B21459}"
    Public Const Purchase As String = "{61BDE7CF-D54F-4638-829C-119158C4375C}"
    Public Const DebitNote As String = "{92EA1B66-2734-4DE6-BB2F-EC04A80755CE}"
    Public Const ReversingJournal As String = "{309B6D98-B093-4C3C-A133-30A8961A2A98}"
    Public Const Memorandum As String = "{87B46E7D-75C4-4D5A-B076-86953AAD6542}"


End Class
End Namespace

Namespace WID.Vouchers
''' <summary>
''' Within WID.Vouchers the bare name Inventory means this class, not Masters.Inventory, whose keys
''' differ; code here must qualify the Masters one.
''' </summary>
Public Class Inventory
    Public Const SalesOrder As String = "{77F9018F-DA7C-4CBA-8481-81021D860EF6}"
    Public Const PurchaseOrder As String = "{DEC44789-9135-4271-8887-816723DCE1E8}"
    Public Const DeliveryNote As String = "{395EE391-2F9C-4D6A-A37A-80F405B765C2}"
    Public Const ReceiptNote As String = "{092D8290-9811-4071-8BDE-64F0F4348A1D}"
    Public Const SalesInvoiceMode As String = "{3377F0CA-4C91-4D8B-B497-6ABFF0DBE1D8}"
    Public Const PurchaseInvoiceMode As String = "{6422AE92-994F-4B03-B4CA-180CDD9E3F4D}"
    Public Const RejectionIn As String = "{7DE3F09D-FAD2-4558-9881-1EF091D74A40}"
    Public Const RejectionOut As String = "{8F219A78-7F81-479F-B168-DAFDAEF29304}"
    Public Const DebitNoteInvoiceMode As String = "{E688649B-EA5B-4906-8680-B3FC2F55CEEB}"
    Public Const CreditNoteInvoiceMode As String = "{9522DECD-B531-41FE-8C0F-3F9B92E1EA5F}"
    Public Const StockJournal As String = "{7B73D840-C27C-47C5-B7DC-21C74367730D}"
    Public Const PhysicalStock As String = "{A726126B-3468-4D17-8AC5-88BB3B0B87C4}"
    ''' <summary>
    ''' Quotation is a voucher key, separate from InventoryBooks.SalesQuotationBook.
    ''' </summary>
    Public Const Quotation As String = "{8939c738-d469-4a93-9372-70d3d9719da8}"
    ''' <summary>
    ''' ManufacturingOrder is separate from the ManufacturingProcess report keys.
    ''' </summary>
    Public Const ManufacturingOrder As String = "{A031CCD5-632A-40f4-BFCE-B249C78A484E}"


End Class
End Namespace
