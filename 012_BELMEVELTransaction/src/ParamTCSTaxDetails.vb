' Carries a ledger's ID and name, the bIsControlQ and bIsCredit flags, an allocation, a general
' voucher and a single-entry switch; TotalTCSValue only stores and returns its backing field.
Imports DRADEREL
Public Class ParamTCSTaxDetails
    Public LedgerID As Integer
    Public bIsControlQ As Boolean
    Public bIsCredit As Boolean
    Public LedgerName As String
    Public AA As DRADEREL.AccountingAllocation

    Public voucher As DRADEREL.GeneralVoucher

    Private mTotalTCSValue As Decimal
    Public Property TotalTCSValue() As Decimal
        Get
            Return mTotalTCSValue
        End Get
        Set(ByVal value As Decimal)
            mTotalTCSValue = value
        End Set
    End Property

    Public UseSingleEntryModeForPymtRcptContra As Boolean

End Class
