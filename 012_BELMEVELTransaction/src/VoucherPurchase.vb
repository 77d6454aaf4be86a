' Supplies ledger DataTables drawn from PurchaseGroups through GetLedgers, setting the GetLedgers
' flag from the side in one expression rather than through helpers. The second combo delegates to
' the first. The first entry is a credit, and the second row's side is fixed.
Option Strict On
Imports System.Data
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Friend Class VoucherPurchase
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow
#Region "Properties"

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        ' False: the first entry row is a credit, as in VoucherCreditNote.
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
#End Region

    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        ' The flag is True for every side except "Dr". "Dr" gives GetLedgers(False,
        ' PurchaseGroups), while "Cr", "" and Nothing give GetLedgers(True, PurchaseGroups).
        Return GetLedgers(sDrCr <> "Dr", PurchaseGroups)
    End Function

    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        ' Both combos return the same list for the same side.
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function
End Class
