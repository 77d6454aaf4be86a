Imports DevExpress.XtraReports.UI

Partial Public Class PaymentAdviceReport

    Public Sub New()
    End Sub

End Class
