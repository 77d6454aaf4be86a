' Lists account-book keys under BELMEVEL.WID.Reports, from cash and bank books through the voucher
' registers to custom printing, extract and summary entries; each is a Const read through
' AccountBooks without an instance.
Namespace WID.Reports
Public Class AccountBooks
    Public Const CashBankBook As String = "{3620FCD5-2489-49D4-87FE-D198C5F93781}"
    Public Const ReceiptsAndPayments As String = "{0b5af492-d99a-4c34-b720-9b8ee611cf50}"
    ''' <summary>
    ''' Ledger also names members of Audit, Interest and Outstandings, each with a different value,
    ''' so callers must qualify it by class.
    ''' </summary>
    Public Const Ledger As String = "{58D45706-A2BF-4D83-829B-C04D8B97C130}"
    Public Const LedgerPaymentPerformance As String = "{FB44A6EF-0F65-485A-9366-CDCFE327A526}"
    ''' <summary>
    ''' InventoryBooks also has a GroupSummary with another value.
    ''' </summary>
    Public Const GroupSummary As String = "{C7B83301-E2B3-4762-921F-AB99AAB95209}"
    Public Const GroupVouchers As String = "{09EECEA7-7284-407E-814A-2A2313B360C6}"
    Public Const GroupPaymentPerformance As String = "{B346B6D1-9FA2-4649-8CF7-36F95CADD33D}"
    ''' <summary>
    ''' The registers from SalesRegister to ColumnarRegister are separate keys from the voucher-type
    ''' keys in Vouchers.Accounts, such as Accounts.Sales.
    ''' </summary>
    Public Const SalesRegister As String = "{C7FCAB67-C6D8-4130-BDDB-43CEACF29307}"
    Public Const PurchaseRegister As String = "{EC922F3D-7FB5-4605-A313-F9FB34E721E8}"
    Public Const JournalRegister As String = "{5708FEB5-CC13-49DA-8CDA-8196B586025F}"
    Public Const DebitNoteRegister As String = "{F1C4CFD7-539F-46AD-8BBC-F52B703274CD}"
    Public Const CreditNoteRegister As String = "{8CC8D042-0098-4EB9-AD1E-179F7D1225E8}"
    Public Const ColumnarRegister As String = "{20D4C5A3-B0A5-445A-AC2C-00CCA3C9AA7D}"
    Public Const BankReconcilation As String = "{3D5D02B4-1B63-4727-BC76-8666DE6EB6B4}"
    Public Const Daybook As String = "{8750B714-41DC-45D0-9747-AC10345E9EFB}"
    'Custom reports
    Public Const MultiSingleAccountPrinting As String = "{a238f144-5559-49d0-a479-a49e8db62e0b}"
    Public Const MultiGroupAccountPrinting As String = "{239a700c-97a9-4160-8562-2a4ee49be3a4}"
    Public Const MultiAllAccountPrinting As String = "{c9ce835f-6c05-4f4d-871a-ad3267de0586}"
    ''' <summary>
    ''' VoucherExtract pairs by name with InventoryBooks.InventoryExtract but holds a different
    ''' value.
    ''' </summary>
    Public Const VoucherExtract As String = "{68D7BE3A-0853-4ec5-8EC0-4B7D64CD702A}"
    Public Const LedgerMonthlySummary As String = "{06E8D2A0-54B6-4c87-8B85-7D34A1D311BE}"
    Public Const ListOfAccount As String = "{B99BC870-BD74-46f8-B5C5-9168485C3240}"
    Public Const LedgerForexGainLoss As String = "{515B4F7A-70AE-4015-9FA6-B106F48A58F0}"

End Class
End Namespace
