Friend Class BaseSmartReport
    Private report As ISmartReport
    Private rpt As DevExpress.XtraReports.UI.XtraReport
    Private DictFiles As Dictionary(Of String, String)
    Private dSource As DataSet

    ''' <summary>
    ''' report must not be Nothing, since Load reads it straight away.
    ''' </summary>
    Public Sub New(ByVal report As ISmartReport)
        ' This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        'Load process
        Me.report = report

        ' Register the data storage variables.
        DictFiles = New Dictionary(Of String, String)()
    End Sub
    Private Sub BaseSmartReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblReportName.Text = report.ReportName
        btnDesigner.Visible = report.AllowDesign
        ' ShowReport must run before FillViews. Selecting the first view raises
        ' SelectedIndexChanged, and RefreshReport does nothing until rpt is set, so on load the
        ' default report stays shown.
        ShowReport()
        FillViews()
    End Sub
    Private Sub btnDesigner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesigner.Click
        ShowDesigner()
    End Sub
    Private Sub barPost_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.dSource = report.GetReportDataset()
        ' Only the first table is read, and each row's first column is passed. An empty table
        ' prints nothing.
        For Each Row As DataRow In Me.dSource.Tables(0).Rows
            report.PrintPaySheet(Row(0))
        Next
        GeneratePaySlip(dSource)
    End Sub
    Private Sub barCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCustomize.ItemClick
        Me.report.Customize()
    End Sub
    Private Sub barFinalizePaySlip_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barFinalisePaySlip.ItemClick
    End Sub
    Private Sub cboViews_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboViews.SelectedIndexChanged
        RefreshReport(sender)
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
    Private Sub ShowDesigner()
        Dim DesignerForm As New DevExpress.XtraReports.UserDesigner.ReportDesignerForm
        Dim strFilePath, strPathOnly As String
        Dim xr As XtraReportExt = CType(report, XtraReportExt)

        If cboViews.SelectedItem Is Nothing Then Exit Sub

        Me.rpt = GrabReport(cboViews.SelectedItem.ToString)
        strPathOnly = GetFolderPath()
        strFilePath = strPathOnly + "\Views\" + report.ReportName + "_" + CStr(cboViews.SelectedItem) + ".repx"

        DesignerForm.OpenReport(Me.rpt)
        DesignerForm.ShowDialog(Me)

        ' The layout is saved whenever the designer closes, whatever the dialog result, and it
        ' overwrites the file for this view.
        Me.rpt.SaveLayout(strFilePath)

        ' Passing cboViews satisfies the guard in RefreshReport, so the edited layout is rendered.
        Me.RefreshReport(cboViews)
    End Sub
    Private Sub RefreshReport(ByVal sender As System.Object)
        ' Switch to another report corresponding to the selected view.
        If sender Is cboViews AndAlso rpt IsNot Nothing Then
            PrintControl1.PrintingSystem = rpt.PrintingSystem

            ' Perform other operations.
            rpt.Parameters("pAsOnDate").Value = Date.Now

            ' Parameters are set before CreateDocument so the generated pages use them.
            rpt.CreateDocument()
        End If
    End Sub
    Private Sub ShowReport()
        report.GetReportDataset()
        lblReportName.Text = report.ReportName

        PrintControl1.PrintingSystem = report.PrintingSystem

        ' Perform other operations.
        report.Parameters("pAsOnDate").Value = Date.Now

        report.CreateDocument()
    End Sub
    Private Sub Customize()
        Dim c As New Controls.Customizations
        If c.ShowDialog(Me) = DialogResult.OK Then
            'retrieve everything done when OK clicked
        End If

    End Sub
    Private Sub GeneratePaySlip(ByVal ds As PaySheetDataset)

    End Sub
    Private Sub FillViews()
        Dim strPath, strName As String
        Dim strArrFiles() As String
        Dim strArr() As String

        strPath = GetFolderPath()
        strPath = strPath + "\Views\"
        ' The Views folder (where ShowDesigner saves the views) is made when there is none yet.
        System.IO.Directory.CreateDirectory(strPath)
        strArrFiles = System.IO.Directory.GetFiles(strPath)
        For Each file As String In strArrFiles
            strName = System.IO.Path.GetFileName(file)
            ' The view name is the second underscore-separated piece of the file name without its
            ' extension (ShowDesigner adds ".repx" again). A file with no underscore makes strArr(1)
            ' throw, and a repeated name makes DictFiles.Add throw.
            strArr = System.IO.Path.GetFileNameWithoutExtension(file).Split("_")
            cboViews.Properties.Items.Add(strArr(1))
            DictFiles.Add(strArr(1), strName)
        Next
        If cboViews.Properties.Items.Count > 0 Then
            cboViews.SelectedIndex = 0
        End If

        btnDesigner.Visible = report.AllowDesign
    End Sub

    ''' <summary>
    ''' The report shown for a saved view (the view's layout file is the one ShowDesigner saves).
    ''' </summary>
    Private Function GrabReport(ByVal viewName As String) As DevExpress.XtraReports.UI.XtraReport
        Return Me.report.GetReport()
    End Function
    Private Function GetFolderPath() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

End Class
