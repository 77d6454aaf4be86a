' Options for a report over one ledger or group: all vouchers or a String selection of them, plus
' a window ID.
Option Strict Off
Option Explicit On
#Region "    IparamCst  "

Public Interface IParamCst

    Inherits IDisplayOptions
    Property ShowAllVouchers() As Boolean
    Property ShowVouchersOf() As String
    Property IsIssuable() As Boolean
    Property LedgerID() As Integer
    Property WindowID() As String
    Property IsGroup() As Boolean

End Interface

#End Region
