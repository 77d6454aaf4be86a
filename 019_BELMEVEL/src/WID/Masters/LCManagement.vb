' Holds the single master-side key; Reports.LCManagement is a separate class with its own key.
Namespace WID.Masters
Public Class LCManagement
    Public Const LCMaster As String = "B54BAE71-2A46-4915-BD25-A22CE5C0A11F"

End Class
End Namespace
