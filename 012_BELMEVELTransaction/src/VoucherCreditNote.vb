' Supplies ledger DataTables drawn from SalesGroups through GetLedgers. A side of "Dr" gives
' GetLedgers(False, SalesGroups), and any other side gives GetLedgers(True, SalesGroups). The
' second combo delegates to the first. The first entry is a credit, and the second row's side is
' fixed.
Option Strict On

Imports System.Data
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherCreditNote
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
#Region "First ledger combo -  first row   -   debit"
    Private Function GetQueryForFirstCrLedgerCombo(ByVal irow As Integer, ByVal CurrencyID As Integer) As DataTable
        ' The credit side uses the same SalesGroups as the debit helper, but passes True as the
        ' first GetLedgers argument.
        Return GetLedgers(True, SalesGroups)
    End Function
    Private Function GetQueryForFirstDrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        Return GetLedgers(False, SalesGroups)
    End Function

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' False: the first entry row is a credit, the opposite of VoucherDebitNote and
        ' VoucherContra.
        Return False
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
        ' Example: "Dr" returns GetLedgers(False, SalesGroups), while "Cr", "" or Nothing return
        ' GetLedgers(True, SalesGroups). iRow is passed only to the credit helper.
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(iRow, CurrencyID)
    End Function

    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' Returns the same lists as the first combo, so both columns change together whenever the
        ' first does.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
#End Region


End Class
