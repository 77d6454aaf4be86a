' Holds one key; it differs from ManufacturingProcess.OrderDetail in one character (4a36 against
' 4b36).
Namespace WID.Reports
Public Class SerialNumber

    Public Const SerialNumberDetail As String = "{5525EEED-4D44-4a36-8171-8904A9594A8F}"

End Class
End Namespace
