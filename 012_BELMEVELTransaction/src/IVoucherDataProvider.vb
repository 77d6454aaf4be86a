''' <summary>
''' Per-voucher-type source of ledger DataTables for the first and second ledger combos, chosen by a
''' "Dr" or "Cr" side. It also carries side flags, colors, a mode, extra data and cache clearing.
''' </summary>
Interface IVoucherDataProvider
    Function GetColor1() As System.Drawing.Color
    Function GetColor2() As System.Drawing.Color
    Function IsFirstEntryDr() As Boolean
    Function IsSecondRowDrCrFixed() As Boolean
    Sub SetMode(ByVal bIsSingleEntry As Boolean)
    ''' <summary>
    ''' iRow and CurrencyID default to 0, so callers may pass just the side.
    ''' </summary>
    Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable
    Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable
    Property ExtraData() As Hashtable
    Sub ClearCache()
    ''' <summary>The first data row of the voucher grid.</summary>
    ReadOnly Property StartRow As Integer
End Interface
