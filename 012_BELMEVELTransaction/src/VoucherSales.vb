' Supplies ledger DataTables drawn from SalesGroups through GetLedgers, with the flag computed
' inline from the side. The second combo delegates to the first. The first entry is a debit, and
' the second row's side is fixed.
Option Strict On
Imports System.Data
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherSales
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' The flag is True for every side except "Cr". "Dr", "" and Nothing give GetLedgers(True,
        ' SalesGroups), and "Cr" gives False. This is the reverse of the VoucherPurchase test,
        ' which singles out "Dr".
        Return GetLedgers(sDrCr <> "Cr", SalesGroups)
    End Function
    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' Returns the same list as the first combo for any side, row or currency.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
#Region "Properties"
    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' True: the first entry row is a debit, unlike VoucherPurchase.
        Return True
    End Function
    Public Function IsSecondRowDrCrFixed() As Boolean Implements IVoucherDataProvider.IsSecondRowDrCrFixed
        ' True: the second row's Dr/Cr side is fixed.
        Return True
    End Function
    Public Function GetColor1() As Drawing.Color Implements IVoucherDataProvider.GetColor1
    End Function
    Public Function GetColor2() As Drawing.Color Implements IVoucherDataProvider.GetColor2
    End Function
    Public Sub SetMode(ByVal bIsSingleEntry As Boolean) Implements IVoucherDataProvider.SetMode
    End Sub
    Public Property ExtraData() As Hashtable Implements IVoucherDataProvider.ExtraData
        Get
        End Get
        Set(ByVal Value As Hashtable)
        End Set
    End Property
    Public Sub ClearCache() Implements IVoucherDataProvider.ClearCache
    End Sub
#End Region

End Class
