' Holds two audit keys whose names recur in other Reports classes with other values.
Namespace WID.Reports
Public Class Audit
    Public Const Vouchers As String = "{9613ec01-2ea4-4e0f-96a2-8ed9d70119be}"
    'Audit screen
    Public Const Ledger As String = "{9613ec01-2ea4-4e0f-96a2-8ed9d70119ae}"
End Class
End Namespace
