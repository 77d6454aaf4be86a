''' <summary>
''' The XtraReport base of the payroll's smart reports (pay slip, payment advice).
''' </summary>
Public Class XtraReportExt
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
