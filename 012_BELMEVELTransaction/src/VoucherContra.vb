' Supplies both ledger combos, on either side, from GetLedgers(False, CashBankGroups). The first
' combo routes "Dr" and every other side value to two private helpers that make that same call,
' and the second combo delegates to the first. The first entry is a debit, and the second row's
' Dr/Cr side is fixed.
Option Strict On
Imports System.Data
Imports System.Collections
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherContra
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
#Region "First ledger combo -  first row   -   debit"
    Private Function GetQueryForFirstCrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        ' The credit side makes the same GetLedgers(False, CashBankGroups) call as the debit
        ' helper, so both sides offer the same CashBankGroups ledgers.
        Return GetLedgers(False, CashBankGroups)
    End Function
    Private Function GetQueryForFirstDrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        Return GetLedgers(False, CashBankGroups)
    End Function
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' Only a side equal to "Dr" takes the debit helper. "Cr", an empty string or Nothing fall
        ' through to the credit helper, which here returns the same table.
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(CurrencyID)
    End Function
#End Region

#Region "Ledger combo -  second row   -   credit"
    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' The second row reuses the first combo with the same arguments, so editing
        ' GetDataForFirstLedgerCombo changes both columns.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
#End Region

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' True: the first entry row is a debit.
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
End Class
