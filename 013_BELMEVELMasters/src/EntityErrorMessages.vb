''' <summary>
''' Field names and message texts the master entities raise their validation events with
''' (InvalidEntry, RequiredFieldEmpty, CustomError). An entity reaches them as its ErrorMessages.
''' </summary>
Public Class EntityErrorMessages
    Public Const GroupValue As String = "Group"
    Public Const LedgerName As String = "Ledger"
    Public Const MsgInvalidEntry As String = "is already in the list"
    Public Const CustomMessage As String = "VAT / Tax Class"
    Public Const InvalidVATTaxClass As String = "The tax class of the ledger does not suit the VAT class of the voucher type."
End Class
