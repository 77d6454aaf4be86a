' Both helpers run LedgerListQuery through GetDataTable instead of a group-filtered GetLedgers
' call. As a result, debit and credit sides, and both the first and second combos, all get the
' same table. This file does not set Option Strict On itself, unlike the other providers here.
Imports System.Data
Imports System.Collections
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherJournal
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow

    Private nvc As Hashtable
    Private sAbbr As String
#Region "First ledger combo -  first row   -   debit"


    ''' <summary>
    ''' Declaring this constructor removes the implicit parameterless one, so every VoucherJournal
    ''' must be created with an abbreviation argument.
    ''' </summary>
    Public Sub New(ByVal VoucherTypeAbbr As String)
    End Sub

    Private Function GetQueryForFirstCrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        ' The credit side makes the same GetDataTable(LedgerListQuery) call as the debit helper.
        Return GetDataTable(LedgerListQuery)
    End Function
    ''' <summary>
    ''' CurrencyID is typed Object here, so the Integer passed by GetDataForFirstLedgerCombo is
    ''' boxed on the way in.
    ''' </summary>
    Private Function GetQueryForFirstDrLedgerCombo(ByVal CurrencyID As Object) As DataTable
        Return GetDataTable(LedgerListQuery)
    End Function
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' Only "Dr" chooses the debit helper, but both helpers return the same query result.
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(CurrencyID)
    End Function
#End Region

#Region "Ledger combo -  second row   -   credit"
    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' The second combo delegates to the first with the same arguments.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
#End Region

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' True: the first entry row is a debit.
        Return True
    End Function

    ''' <summary>
    ''' With no Return statement this yields False, the Boolean default, so the second row's side is
    ''' not fixed.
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
