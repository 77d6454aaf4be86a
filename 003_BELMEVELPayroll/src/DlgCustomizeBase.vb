' Hosts one customize page in a dialog's tab control and raises ApplyClick whenever the selected
' page validates. The form refuses to close until the CloseForm flag is set, which happens through
' Cancel, a valid OK, or Escape on a page that asks for cancel handling.
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab


<ColorScheme(ENUM_COLORSCHEME.COLORSCHEME_EXTRACTED_FROM_FILE_TYPE)> _
Friend Class DlgCustomizeBase
    Event ApplyClick(ByVal sender As Object)

    Dim page As BaseCustomizeControl
    Dim CloseForm, QuitUnconditionally As Boolean

    Public Sub New(ByVal page As BaseCustomizeControl)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Normal
        Me.page = page

        ' The added page goes to the end, so index 0 still holds the designer's tab, which is then
        ' removed.
        Me.XtraTabControl1.TabPages.Add(page)
        Dim tab As DevExpress.XtraTab.XtraTabPage = XtraTabControl1.TabPages(0)     'get the designer's filter page
        Me.XtraTabControl1.TabPages.Remove(tab)
        Me.page.Dock = DockStyle.Fill
        Me.Text = "Grid Customization"
    End Sub
    Public Sub New(ByVal page As BaseCustomizeControl, ByVal grd As DevExpress.XtraGrid.GridControl)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Normal
        Me.page = page


        Me.XtraTabControl1.TabPages.Add(page)
        Dim tab As DevExpress.XtraTab.XtraTabPage = XtraTabControl1.TabPages(0)     'get the designer's filter page
        Me.XtraTabControl1.TabPages.Remove(tab)
        ' This overload also hands the grid to the page before docking it.
        page.ChildGridControl = grd
        Me.page.Dock = DockStyle.Fill
        Me.Text = "Grid Customization"
    End Sub

    Private Sub DlgCustomizeBase_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close, including the title-bar button, is refused until CloseForm is set; once set,
        ' it stays set.
        e.Cancel = Not CloseForm
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel only permits closing here; it neither applies nor validates anything.
        CloseForm = True
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If IsValid() Then
            ' Apply validates again and raises ApplyClick before closing is permitted.
            btnApply_Click(sender, e)
            CloseForm = True
        Else
            e.Equals(DialogResult = DialogResult.None)
        End If
    End Sub
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If IsValid() Then
            RaiseEvent ApplyClick(sender)
        End If
    End Sub
    Private Function IsValid() As Boolean
        ' The cast assumes the selected tab is a BaseCustomizeControl, which holds for the page
        ' added in the constructor.
        If DirectCast(XtraTabControl1.SelectedTabPage, BaseCustomizeControl).IsPageValid Then
            Return True
        Else
            Return False
        End If
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape is taken over only in a modal dialog whose page wants it; returning True consumes
        ' the key.
        If Me.Modal AndAlso keyData = Keys.Escape Then
            Dim page As BaseCustomizeControl = DirectCast(XtraTabControl1.SelectedTabPage, BaseCustomizeControl)
            If Not page Is Nothing AndAlso page.IsNeedProcessCancel() Then
                Me.btnCancel_Click(Me, EventArgs.Empty)
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
