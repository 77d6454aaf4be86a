' Displays loan repayment rows handed in by the caller and lets the user preview them for printing
' or export. The constructor stores the caller's DataSet along with an ID and a header for the
' label. On Load, the grid binds to that DataSet's second table, so the caller must supply at
' least two tables. The Export bar item builds a print link over the grid and opens its preview.
' Escape or the Close item shuts the form.
Imports DevExpress.XtraPrinting
<ColorScheme(ENUM_COLORSCHEME.CS_DEFAULT)> Partial Friend Class frmEmployeeLoanDetails
    Dim ParentID As Integer
    Dim ds As DataSet
    Public Sub New(ByVal ID As Integer, ByVal dsLoanRepayDetails As DataSet, ByVal header As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        lblEmployee.Text = "<b><color=Blue>" + header + "</b></color>"
        ' Add any initialization after the InitializeComponent() call.
        Me.ds = dsLoanRepayDetails
        Me.ParentID = ID
    End Sub

    Private Sub frmEmployeeLoanDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grd.DataSource = ds.Tables(1)
    End Sub

    Private Sub barExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barExport.ItemClick
        ExportData()
    End Sub

    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
    Private Sub ExportData()
        Try

            ' The count comes from the grid view. With no rows, the user gets a message and no
            ' preview is built.
            If GridView1.RowCount = 0 Then
                MsgBox("There are no " & lblEmployee.Text & " loan details available to export", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim plcMain As New PrintableComponentLink(New PrintingSystem)
            ' The attached header handler has an empty body, so the preview gets no extra report
            ' header content.
            AddHandler plcMain.CreateReportHeaderArea, AddressOf Me.PrintableComponentLink1_CreateReportHeaderArea
            plcMain.Component = grd
            plcMain.CreateDocument()
            plcMain.ShowPreview()
        Catch
            Throw
        End Try
    End Sub
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
    End Sub
End Class
