' Both combos call one private helper that runs LedgerListQuery through GetDataTable, so sDrCr,
' iRow and CurrencyID never change the result. The first entry is a debit.
Option Strict On
Imports System.Data
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherMemo
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
#Region "First ledger combo -  first row   -   debit"
    Private Function GetQueryForFirstDrLedgerCombo() As DataTable
        ' The only list source in this class; every ledger combo call ends here.
        Return GetDataTable(LedgerListQuery)
    End Function
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' Example: "Dr", "Cr" and "" all return GetDataTable(LedgerListQuery).
        Return GetQueryForFirstDrLedgerCombo()
    End Function
#End Region

#Region "Ledger combo -  second row   -   credit"
    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' Calls the helper directly rather than through the first combo, which gives the same
        ' result.
        Return GetQueryForFirstDrLedgerCombo()
    End Function
#End Region
    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' True: the first entry row is a debit.
        Return True
    End Function

    ''' <summary>
    ''' With no Return statement this yields False, the Boolean default, so the second row's side is
    ''' not fixed, as in VoucherJournal.
    ''' </summary>
    Public Function IsSecondRowDrCrFixed() As Boolean Implements IVoucherDataProvider.IsSecondRowDrCrFixed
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
End Class
