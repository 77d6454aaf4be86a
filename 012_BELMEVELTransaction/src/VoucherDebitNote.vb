' Supplies ledger DataTables drawn from PurchaseGroups through GetLedgers, with the flag the
' reverse of VoucherCreditNote's. "Dr" gives GetLedgers(True, PurchaseGroups), and any other side
' gives GetLedgers(False, PurchaseGroups). The second combo delegates to the first. The first
' entry is a debit, and the second row's side is fixed.
Option Strict On
Imports System.Data
Imports System.Collections
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherDebitNote
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
#Region "First ledger combo -  first row   -   debit"
    Private Function GetQueryForFirstCrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        ' The credit side passes False; only the debit helper passes True.
        Return GetLedgers(False, PurchaseGroups)
    End Function
    Private Function GetQueryForFirstDrLedgerCombo(ByVal iRow As Integer, ByVal currencyID As Integer) As DataTable
        Return GetLedgers(True, PurchaseGroups)
    End Function

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' True: the first entry row is a debit, unlike VoucherCreditNote.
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
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' Example: "Dr" yields GetLedgers(True, PurchaseGroups), while "Cr", "" or Nothing yield
        ' GetLedgers(False, PurchaseGroups).
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(iRow, CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(CurrencyID)
    End Function

    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' The second combo matches the first for every side, row and currency.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
#End Region


End Class
