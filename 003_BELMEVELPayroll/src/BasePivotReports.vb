' Shows a pivot report in a grid, with data and a default layout supplied by the IPivotReport
' given to the constructor. On load the form takes its title and date range from the report, fills
' the views list and applies the chosen view's saved layout. A view change or a date change then
' asks the report to refill the grid. Alt+S saves the current layout under the view's name, and
' the export action opens a print preview with a centred header.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid


<ColorSchemeAttribute(ENUM_COLORSCHEME.ADMIN)> Public Class BasePivotReports

    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Supplies the title, the initial dates, the default layout and the data for every refresh.
    ''' </summary>
    Private pvtReport As IPivotReport
    ''' <summary>
    ''' Hold the range last passed to the report, which lets UpdateDataSource tell whether the date
    ''' editors have changed.
    ''' </summary>
    Private fromDate, toDate As Date

    Public Sub New(ByVal ipr As IPivotReport)
        InitializeComponent()
        pvtReport = ipr

    End Sub

    Private Sub BasePivotReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = pvtReport.GetFormName
        ' Both editors are seeded from these values, so the first comparison in UpdateDataSource
        ' finds no change.
        Me.fromDate = pvtReport.GetRptFromDate
        Me.toDate = Me.pvtReport.GetRptToDate
        Me.dtEditStartDate.CurrentDate = Me.fromDate
        Me.dtEditEndDate.CurrentDate = Me.toDate
        LoadViews()

        ' Writes the grid's layout at this point to a fixed file in the layouts folder, before any
        ' view layout is applied.
        Me.PivotGrd.SaveLayoutToXml(LAY_DIR + DS_NAME_PY_JOINTS_ANALYSIS_PIVOT + XML_EXT)
        ' With a Nothing sender the handler returns before touching the grid, so nothing is loaded
        ' by this call.
        cboViews_EditValueChanged(Nothing, Nothing)
        Me.chkFinalised.Checked = True


    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        UpdateDataSource(True)
    End Sub

    Private Sub cboViews_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboViews.EditValueChanged

        ' Calls that pass no sender do nothing here.
        If IsNothing(sender) Then
            Exit Sub
        End If
        PivotGrd.BeginUpdate()

        ' The layout file is the one Alt+S saves: the view's displayed text in the Layouts folder.
        Dim sPivLayoutFileName As String = LAY_DIR + cboViews.Text + XML_EXT
        If Not System.IO.File.Exists(sPivLayoutFileName) Then
            'Used BuildPivotGridLayout to save default layout if no view selected in cboBox
            BuildPivotGridLayout()
            ' Changing EditValue raises this handler again, and the default view's layout is then
            ' built from the report.
            cboViews.EditValue = DEFAULT_PIVOT
        Else
            PivotGrd.RestoreLayoutFromXml(sPivLayoutFileName)
        End If
        PivotGrd.EndUpdate()

        ' False forces a reload even when the dates are unchanged, so the new layout gets data.
        UpdateDataSource(False)
    End Sub

    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub barExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barExport.ItemClick
        ExportData()
    End Sub

    Private Sub chkFinalized_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateDataSource(True)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Alt + Keys.S) Then
            ' Builds the same path that cboViews_EditValueChanged reads, so a saved layout is
            ' picked up the next time that view is selected.
            Me.PivotGrd.SaveLayoutToXml(ApplicationStartupPath + "\Layouts\" + cboViews.Text + ".xml")
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub UpdateDataSource(Optional ByVal IsDateChanged As Boolean = False)

        ' With IsDateChanged True and both dates unchanged there is nothing to reload. Reversed
        ' dates are refused whatever the flag is.
        If IsDateChanged AndAlso fromDate = Me.dtEditStartDate.CurrentDate AndAlso toDate = Me.dtEditEndDate.CurrentDate Then
            Exit Sub
        ElseIf dtEditStartDate.CurrentDate > dtEditEndDate.CurrentDate Then
            MsgBox("Invalid dates specified. To date cannot be lesser than from date.", MsgBoxStyle.Information, "Payroll")
            Exit Sub
        End If


        Dim curView As DevExpress.XtraPivotGrid.PivotGridControl
        curView = Me.PivotGrd

        ' The default view is rebuilt from the report before each refresh rather than read from a
        ' file.
        If Me.cboViews.SelectedCode = DEFAULT_PIVOT Then
            BuildPivotGridLayout()
        End If

        ' The range is stored only once it passes validation, and only then is it passed to the
        ' report.
        Me.fromDate = Me.dtEditStartDate.CurrentDate
        Me.toDate = Me.dtEditEndDate.CurrentDate
        Me.pvtReport.UpdateData(curView, Me.fromDate, Me.toDate)
        curView = Nothing

    End Sub

    ''' <summary>
    ''' Lays the grid out as the report's default view (the report arranges its fields).
    ''' </summary>
    Private Sub BuildPivotGridLayout()
        Me.pvtReport.LayoutData(Me.PivotGrd, DEFAULT_PIVOT)
    End Sub

    Private Sub LoadViews()
        Me.cboViews.BindField = COLNAME_PYR_VIEWSID
        Me.cboViews.BindDataMember = DS_NAME_PY_REPORT_VIEWS
        Me.cboViews.DisplayMember = COLNAME_PYR_VIEWS
        Me.cboViews.ValueMember = COLNAME_PYR_VIEWSID
        Me.cboViews.Fill()
        Me.cboViews.SelectedCode = DEFAULT_PIVOT
    End Sub

    Private Sub ExportData()

        ' Sets A4 paper with 25-unit margins on the grid's own print options before the link is
        ' built.
        Me.PivotGrd.OptionsPrint.PageSettings.Margins = New System.Drawing.Printing.Margins(25, 25, 25, 25)
        Me.PivotGrd.OptionsPrint.PageSettings.PaperKind = Printing.PaperKind.A4
        Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink
        AddHandler printableComponentLink1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        printableComponentLink1.Margins.Left = 10

        ' The preview is shown modally and disposed when it closes.
        Using prnpr As New PrintPreview(Me.Text, printableComponentLink1, Me.PivotGrd)
            prnpr.WindowState = FormWindowState.Maximized
            prnpr.ShowDialog()
        End Using
    End Sub


    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Const ReportHeader As String = "Pivot Report"
        ' The header band spans the grid's width and is 20 units tall.
        Dim rectBrickBounds As New RectangleF(0, 0, Me.PivotGrd.Width, 20)
        Dim brickGraph As DevExpress.XtraPrinting.BrickGraphics = e.Graph
        Dim oldBrushColor As Color = brickGraph.BrushColor

        brickGraph.BrushColor = Color.Black
        ' Measure the string.
        Dim textSize As SizeF = brickGraph.MeasureString(ReportHeader)

        ' Calculate X and Y coordinates of the string.
        Dim borderWidth As Single = 0
        ' Centres the text horizontally. For example, a grid 600 wide and text 100 wide give X =
        ' 250.
        Dim X As Single = rectBrickBounds.Left + (rectBrickBounds.Width - textSize.Width) / 2
        ' Centres the text vertically in the 20-unit band. Text 14 high gives y = 3.
        Dim y As Single = rectBrickBounds.Top + (rectBrickBounds.Height - textSize.Height - borderWidth) / 2

        ' Draw a string.
        brickGraph.DrawString(ReportHeader, _
        Color.Black, New RectangleF(New PointF(X, y), textSize), DevExpress.XtraPrinting.BorderSide.None)

        ' Restore the previous brush color.
        brickGraph.BrushColor = oldBrushColor
    End Sub

End Class
