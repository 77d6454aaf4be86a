<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DutyPayableReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell
        Me.ReportHeader1 = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.ReportTitle = New DevExpress.XtraReports.UI.XRControlStyle
        Me.FieldBold = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Field = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Field8 = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Field8Bold = New DevExpress.XtraReports.UI.XRControlStyle
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTable6 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3, Me.XrTable4, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6})
        Me.Detail.Dpi = 254
        Me.Detail.HeightF = 163
        Me.Detail.Name = "Detail"
        Me.Detail.Visible = False
        '
        'XrTable3
        '
        Me.XrTable3.BorderWidth = 1
        Me.XrTable3.Dpi = 254
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(84.9125!, 55.11!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1139.794!, 42.58001!)
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell3, Me.XrTableCell6, Me.XrTableCell13, Me.XrTableCell14, Me.XrTableCell15, Me.XrTableCell16})
        Me.XrTableRow3.Dpi = 254
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 0.45
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Dpi = 254
        Me.XrTableCell3.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Dpi = 254
        Me.XrTableCell6.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Dpi = 254
        Me.XrTableCell13.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Dpi = 254
        Me.XrTableCell14.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Dpi = 254
        Me.XrTableCell15.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Dpi = 254
        Me.XrTableCell16.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTable4
        '
        Me.XrTable4.BorderWidth = 1
        Me.XrTable4.Dpi = 254
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(84.92!, 97.68997!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(1140.0!, 54.0!)
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell17, Me.XrTableCell18, Me.XrTableCell19, Me.XrTableCell20})
        Me.XrTableRow4.Dpi = 254
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 0.45
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell17.Dpi = 254
        Me.XrTableCell17.Name = "XrTableCell17"
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell18.Dpi = 254
        Me.XrTableCell18.Name = "XrTableCell18"
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Dpi = 254
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Dpi = 254
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrLabel8
        '
        Me.XrLabel8.Dpi = 254
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 0.5!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.StyleName = "Field8"
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Commodity Classification:"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel8.WordWrap = False
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 27.5!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.StyleName = "Field8"
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Lowest Commodity Code Selected:"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel7.WordWrap = False
        '
        'XrLabel6
        '
        Me.XrLabel6.Dpi = 254
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 14.50001!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.StyleName = "Field8"
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Highest Commodity Code Selected:"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel6.WordWrap = False
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254
        Me.PageFooter.HeightF = 15.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrTable1, Me.XrTable2})
        Me.ReportHeader.Dpi = 254
        Me.ReportHeader.HeightF = 243.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(23.0!, 213.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.StyleName = "Field8Bold"
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Summary of duty deferment allowed in pursuance of Section 49 (3) of the Customs " & _
            "Act, 1998 (Act 528) for the period ending 31st Dec, 2008."
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel1.WordWrap = False
        '
        'XrTable1
        '
        Me.XrTable1.BorderWidth = 1
        Me.XrTable1.Dpi = 254
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(848.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(330.0005!, 49.0!)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell4, Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell5})
        Me.XrTableRow1.Dpi = 254
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.45
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Dpi = 254
        Me.XrTableCell4.Name = "XrTableCell4"
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Dpi = 254
        Me.XrTableCell1.Name = "XrTableCell1"
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Dpi = 254
        Me.XrTableCell2.Name = "XrTableCell2"
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Dpi = 254
        Me.XrTableCell5.Name = "XrTableCell5"
        '
        'XrTable2
        '
        Me.XrTable2.BorderWidth = 1
        Me.XrTable2.Dpi = 254
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(23.0!, 72.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1155.0!, 108.0!)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell7, Me.XrTableCell8, Me.XrTableCell9, Me.XrTableCell10, Me.XrTableCell11, Me.XrTableCell12})
        Me.XrTableRow2.Dpi = 254
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 0.45
        '
        'XrTableCell7
        '
        Me.XrTableCell7.BorderWidth = 0
        Me.XrTableCell7.Dpi = 254
        Me.XrTableCell7.Name = "XrTableCell7"
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Dpi = 254
        Me.XrTableCell8.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Dpi = 254
        Me.XrTableCell9.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Dpi = 254
        Me.XrTableCell10.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Dpi = 254
        Me.XrTableCell11.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Dpi = 254
        Me.XrTableCell12.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Dpi = 254
        Me.ReportHeader1.HeightF = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 28.5!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.StyleName = "Field8"
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Lowest Commodity Code Selected:"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel2.WordWrap = False
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 3.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.StyleName = "Field8"
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Commodity Classification:"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel3.WordWrap = False
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(30.5!, 41.50002!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.StyleName = "Field8"
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Highest Commodity Code Selected:"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel4.WordWrap = False
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(23.0!, 0.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.StyleName = "Field8Bold"
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Summary of dury deferment allowed purusuance of Section 49 (3) of the Customs Act" & _
            ", 1998 (Act 528) for the period ending 31st Dec, 2008."
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel5.WordWrap = False
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.DetailReport1})
        Me.DetailReport.DataSource = Me.BindingSource1
        Me.DetailReport.Dpi = 254
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5})
        Me.Detail1.Dpi = 254
        Me.Detail1.HeightF = 54.0!
        Me.Detail1.Name = "Detail1"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2, Me.GroupHeader1})
        Me.DetailReport1.DataSource = Me.BindingSource1
        Me.DetailReport1.Dpi = 254
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable6})
        Me.Detail2.Dpi = 254
        Me.Detail2.HeightF = 54.0!
        Me.Detail2.Name = "Detail2"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Dpi = 254
        Me.GroupHeader1.HeightF = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'ReportTitle
        '
        Me.ReportTitle.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.ReportTitle.BorderWidth = 0
        Me.ReportTitle.Dpi = 254
        Me.ReportTitle.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.ReportTitle.Name = "ReportTitle"
        Me.ReportTitle.StyleUsing.UseBorderDashStyle = False
        Me.ReportTitle.StyleUsing.UseBorders = False
        Me.ReportTitle.StyleUsing.UseBorderWidth = False
        Me.ReportTitle.StyleUsing.UseFont = False
        Me.ReportTitle.StyleUsing.UseForeColor = False
        Me.ReportTitle.StyleUsing.UseTextAlignment = False
        Me.ReportTitle.StyleUsing.UseTextTrimming = False
        '
        'FieldBold
        '
        Me.FieldBold.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.FieldBold.BorderWidth = 0
        Me.FieldBold.Dpi = 254
        Me.FieldBold.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        Me.FieldBold.Name = "FieldBold"
        Me.FieldBold.StyleUsing.UseBorderDashStyle = False
        Me.FieldBold.StyleUsing.UseBorders = False
        Me.FieldBold.StyleUsing.UseBorderWidth = False
        Me.FieldBold.StyleUsing.UseFont = False
        Me.FieldBold.StyleUsing.UseForeColor = False
        Me.FieldBold.StyleUsing.UseTextAlignment = False
        Me.FieldBold.StyleUsing.UseTextTrimming = False
        '
        'Field
        '
        Me.Field.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.Field.BorderWidth = 0
        Me.Field.Dpi = 254
        Me.Field.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Field.Name = "Field"
        Me.Field.StyleUsing.UseBorderDashStyle = False
        Me.Field.StyleUsing.UseBorders = False
        Me.Field.StyleUsing.UseBorderWidth = False
        Me.Field.StyleUsing.UseFont = False
        Me.Field.StyleUsing.UseForeColor = False
        Me.Field.StyleUsing.UseTextAlignment = False
        Me.Field.StyleUsing.UseTextTrimming = False
        '
        'Field8
        '
        Me.Field8.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.Field8.BorderWidth = 0
        Me.Field8.Dpi = 254
        Me.Field8.Font = New System.Drawing.Font("Tahoma", 6.75!)
        Me.Field8.Name = "Field8"
        Me.Field8.StyleUsing.UseBorderDashStyle = False
        Me.Field8.StyleUsing.UseBorders = False
        Me.Field8.StyleUsing.UseBorderWidth = False
        Me.Field8.StyleUsing.UseFont = False
        Me.Field8.StyleUsing.UseForeColor = False
        Me.Field8.StyleUsing.UseTextAlignment = False
        Me.Field8.StyleUsing.UseTextTrimming = False
        '
        'Field8Bold
        '
        Me.Field8Bold.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.Field8Bold.BorderWidth = 0
        Me.Field8Bold.Dpi = 254
        Me.Field8Bold.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Underline)
        Me.Field8Bold.Name = "Field8Bold"
        Me.Field8Bold.StyleUsing.UseBorderDashStyle = False
        Me.Field8Bold.StyleUsing.UseBorders = False
        Me.Field8Bold.StyleUsing.UseBorderWidth = False
        Me.Field8Bold.StyleUsing.UseFont = False
        Me.Field8Bold.StyleUsing.UseForeColor = False
        Me.Field8Bold.StyleUsing.UseTextAlignment = False
        Me.Field8Bold.StyleUsing.UseTextTrimming = False
        '
        'XrTable5
        '
        Me.XrTable5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable5.BorderWidth = 1
        Me.XrTable5.Dpi = 254
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(85.07!, 0.0!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1139.636!, 54.0!)
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell21, Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell26})
        Me.XrTableRow5.Dpi = 254
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 0.45
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell21.Dpi = 254
        Me.XrTableCell21.Name = "XrTableCell21"
        '
        'XrTableCell24
        '
        Me.XrTableCell24.BorderWidth = 1
        Me.XrTableCell24.Dpi = 254
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Dpi = 254
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Dpi = 254
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTable6
        '
        Me.XrTable6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTable6.BorderWidth = 1
        Me.XrTable6.Dpi = 254
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(84.92!, 0.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(1140.0!, 54.0!)
        Me.XrTable6.StyleName = "Field8"
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell22, Me.XrTableCell23, Me.XrTableCell27, Me.XrTableCell28})
        Me.XrTableRow6.Dpi = 254
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 0.45
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell22.Dpi = 254
        Me.XrTableCell22.Name = "XrTableCell22"
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell23.Dpi = 254
        Me.XrTableCell23.Name = "XrTableCell23"
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Dpi = 254
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Dpi = 254
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(DevExpress.XtraPrinting.TextAlignment.MiddleCenter, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringAlignment.Near, DevExpress.XtraPrinting.StringTrimming.Word, DevExpress.XtraPrinting.StringFormatFlags.LineLimit)
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254
        Me.ReportFooter.HeightF = 10.16
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel10
        '
        Me.XrLabel10.Dpi = 254
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(1148.0!, 15.99999!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.StyleName = "Field8"
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Summary = XrSummary4
        Me.XrLabel10.Text = "Total:"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel10.WordWrap = False
        '
        'XrLabel9
        '
        Me.XrLabel9.Dpi = 254
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(356.0!, 16.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.StyleName = "Field8"
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Summary = XrSummary1
        Me.XrLabel9.Text = "Total:"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrLabel9.WordWrap = False
        '
        'DutyPayableReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.ReportHeader, Me.ReportHeader1, Me.DetailReport, Me.DetailReport1, Me.ReportFooter})
        Me.Dpi = 254
        Me.Margins = New System.Drawing.Printing.Margins(17, 74, 38, 37)
        Me.PageHeight = 2970
        Me.PageWidth = 5670
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.ScriptsSource = DevExpress.XtraReports.ScriptsSource.None
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportTitle, Me.FieldBold, Me.Field, Me.Field8, Me.Field8Bold})
        Me.Version = "8.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportTitle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FieldBold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field8 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Field8Bold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
End Class
