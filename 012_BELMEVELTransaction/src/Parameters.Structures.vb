''' <summary>
''' Value bundles passed to the transaction dialogs: interest settings, and inputs named for
''' accounting details, currency and FBT. Because these are structures, assignment copies them. To
''' change one exposed through a Parameters property, read it into a variable, edit that copy, and
''' assign it back.
''' </summary>
Public Structure InterestParameters
    Public InterestRate As Decimal
    Public BalanceType As Byte
    Public InterestStyle As Byte
    Public InterestFromDate As DateTime
    Public InterestToDate As DateTime
    Public RoundingType As Byte
    Public RoundingLimit As Decimal
End Structure

Public Structure ParamAccountingDetails
    Public AmountToAllocate As Decimal
    Public VatTaxClass As Decimal
    Public Invoice As DRADEREL.InvoiceVoucher
    Public IA As DRADEREL.InventoryAllocation
End Structure

Public Structure ParamCurrencyNew
    Public voucher As BELMEVEL.IVoucher
    Public AA As DRADEREL.AccountingAllocation
    Public VoucherTypeAbbr As String
    Public ForExCurrencyID As Integer
    Public curCombo1 As String
    Public curCombo2 As String
End Structure

Public Structure ParamFBTCategory
    Public AA As DRADEREL.AccountingAllocation
    Public Voucher As DRADEREL.Voucher
End Structure

Public Structure ParamFBTDetails
    Public Voucher As DRADEREL.Voucher
    Public IsFromCheckBox As Boolean
End Structure
