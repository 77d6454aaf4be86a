''' <summary>
''' Holds tax and ledger IDs, voucher number, IsDr and a general voucher.
''' </summary>
Public Class ParamTDSDetails

    Public TDSTaxID As Integer
    Public VoucherNo As String
    Public PartyLedgerID As Integer
    Public IsDr As Boolean
    Public TDSLedgerID As Integer

    Public voucher As DRADEREL.GeneralVoucher

End Class
