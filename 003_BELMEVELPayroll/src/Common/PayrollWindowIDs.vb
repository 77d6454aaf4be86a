Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Window IDs (IWindowID) of payroll screens named through Common.
    ''' </summary>
    Public Module PayrollWindowIDs
        Public Const VIEW_PAYMENT_HEAD As String = "VIEW_PAYMENT_HEAD"
    End Module
End Namespace
