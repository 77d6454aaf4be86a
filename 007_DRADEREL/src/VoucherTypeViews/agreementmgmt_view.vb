''' <summary>
''' The agreement management screen: its caption names its voucher type.
''' </summary>
Public Class agreementmgmt_view

    Public Const Caption As String = AgreementManagementView.Label

End Class
