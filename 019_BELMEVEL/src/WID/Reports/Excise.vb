Namespace WID.Reports
''' <summary>
''' Excise trading reports. FormRG23D and FormRG23DMultiPage are separate keys, so each form has its
''' own entry.
''' </summary>
Public Class Excise
    Public Const ExciseStockRegister As String = "{C50042A9-91A3-4a4e-A868-0B4F7D75B463}"
    Public Const FormRG23DMultiPage As String = "{C50042A9-91A3-4a4e-A868-0B4F7D75B466}"
    'Excise stock register of purchase and sales rate level with account (normal/consolidate)
    Public Const ExcisePurchaseStockRegister As String = "{C50042A9-91A3-4a4e-A868-0B4F7D75B465}"
    'Form 2
    Public Const Form2 As String = "{C50042A9-91A3-4a4e-A868-0B4F7D75B464}"

    'Excise Form RG23D
    Public Const FormRG23D As String = "{C51042A9-91A3-4a4e-A868-0B4F7D75B464}"

End Class
End Namespace
