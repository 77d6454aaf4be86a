' Holds three keys: VAT classification vouchers, computation and print forms; Computation differs
' from FBT.Computation.
Namespace WID.Reports
Public Class VAT
    'VAT reports
    Public Const ClassificationVouchers As String = "{E9311345-22C0-4677-9F11-F24580860009}"
    Public Const Computation As String = "{5F80B9DE-1C46-4f98-B4C3-8FE319A9C806}"
    'GST: print forms
    Public Const Forms As String = "{131C5B4E-9D14-4cbb-BBE0-3F241C195E37}"
End Class
End Namespace
