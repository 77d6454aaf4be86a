' Holds the report-side key; Masters.LCManagement is a separate class.
Namespace WID.Reports
Public Class LCManagement
    Public Const LCRegister As String = "{8825EEED-4D44-4a36-8171-8904A9594A8F}"

End Class
End Namespace
