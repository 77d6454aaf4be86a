<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentAdviceReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.Total = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSubject = New DevExpress.XtraReports.UI.XRLabel()
        Me.PaymentAdviceDataset = New PaymentAdviceDataset()
        '
        'lblTitle
        '
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Text = "Payment Advice"
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650.0!, 25.0!)
        '
        'lblSubject
        '
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.LocationFloat = New DevExpress.Utils.PointFloat(0!, 30.0!)
        Me.lblSubject.SizeF = New System.Drawing.SizeF(650.0!, 20.0!)
        '
        'PageHeader
        '
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Height = 60
        Me.PageHeader.Controls.Add(Me.lblTitle)
        Me.PageHeader.Controls.Add(Me.lblSubject)
        '
        'Detail
        '
        Me.Detail.Name = "Detail"
        '
        'Total
        '
        Me.Total.Name = "Total"
        '
        'PaymentAdviceReport
        '
        Me.Name = "PaymentAdviceReport"
        Me.DataSource = Me.PaymentAdviceDataset
        Me.DataMember = "PaymentAdvice"
        Me.Bands.Add(Me.PageHeader)
        Me.Bands.Add(Me.Detail)
        Me.Bands.Add(Me.Total)
    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblManager As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents subjectUnderLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblSubject As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHonor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBankName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNote As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tblHeader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tblHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tblCellSerialNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblCellEmpName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblCellAccountNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblCellAmount As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblDetails As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tblDetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tblDetailCellEmpName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblDetailCellAccountNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblDetailCellAmount As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblDetailCellSerialNo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblTotal As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tblTotalRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tblTotalRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblCellTotal As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblTotalRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblCellTotalAmount As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Total As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PaymentAdviceDataset As PaymentAdviceDataset
    Friend WithEvents lblAuthorisedSignatory As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompanyName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSincerely As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportSubtitle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportText As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTextBold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableHeader As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsText As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableFooter As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableHeaderLastColumn As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsLastColumn As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableFooterLastColumn As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTextItalic As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsTextWithLeftBorder As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsLastColumnWithoutLine As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableHeaderWithBottomBorder As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableHeaderLastColumnWithBottomBorder As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableHeaderWithLeftBorder As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsWithoutTopBorder As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTableDetailsLastColumnWithoutTopBorder As DevExpress.XtraReports.UI.XRControlStyle
End Class
