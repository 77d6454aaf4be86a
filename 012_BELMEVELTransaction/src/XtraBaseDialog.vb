''' <summary>
''' The sub-entry dialogs' base on 013's BaseDialog (the DevExpress-form dialog with the Accept
''' event): adds the parts the dialogs' designers lay out and fill, a master selector
''' (cmb_Master / txt_Master) over a tab control with two pages, and a footer panel above a status
''' bar with two panels. The tab control and the master selector stay hidden until a dialog
''' shows them. The footer holds Accept (AcceptData: the Accept event, then OK) and Cancel.
''' </summary>
Public Class XtraBaseDialog
    Inherits BaseDialog
    Implements IBaseDialog

    Protected WithEvents XTraTabControl1 As TabControl
    Protected WithEvents XTraTabPage1 As TabPage
    Protected WithEvents XTraTabPage2 As TabPage
    Protected WithEvents cmb_Master As ComboBox
    Protected WithEvents txt_Master As TextBox
    Protected WithEvents pnl_Footer As Panel
    Protected StatusBar1 As StatusBar
    Protected StatusBarPanel1 As StatusBarPanel
    Protected StatusBarPanel2 As StatusBarPanel
    Protected WithEvents btnAccept As Button
    Protected WithEvents btnQuit As Button

    ''' <summary>The dialog's parameter object (each dialog reads it as its own Param type).</summary>
    Public Property Parameters() As Object

    Public Sub New()
        MyBase.New()
        XTraTabControl1 = New TabControl With {.Name = "XTraTabControl1", .Dock = DockStyle.Fill, .Visible = False}
        XTraTabPage1 = New TabPage With {.Name = "XTraTabPage1"}
        XTraTabPage2 = New TabPage With {.Name = "XTraTabPage2"}
        XTraTabControl1.TabPages.AddRange(New TabPage() {XTraTabPage1, XTraTabPage2})
        cmb_Master = New ComboBox With {.Name = "cmb_Master", .Dock = DockStyle.Top, .Visible = False}
        txt_Master = New TextBox With {.Name = "txt_Master", .Dock = DockStyle.Top, .Visible = False}
        pnl_Footer = New Panel With {.Name = "pnl_Footer", .Dock = DockStyle.Bottom, .Height = 28}
        btnQuit = New Button With {.Name = "btnQuit", .Text = "Cancel", .Dock = DockStyle.Right, .DialogResult = DialogResult.Cancel}
        btnAccept = New Button With {.Name = "btnAccept", .Text = "&Accept", .Dock = DockStyle.Right}
        pnl_Footer.Controls.AddRange(New Control() {btnAccept, btnQuit})
        CancelButton = btnQuit
        StatusBarPanel1 = New StatusBarPanel With {.Name = "StatusBarPanel1", .AutoSize = StatusBarPanelAutoSize.Spring}
        StatusBarPanel2 = New StatusBarPanel With {.Name = "StatusBarPanel2"}
        StatusBar1 = New StatusBar With {.Name = "StatusBar1", .ShowPanels = True}
        StatusBar1.Panels.AddRange(New StatusBarPanel() {StatusBarPanel1, StatusBarPanel2})
        Controls.Add(XTraTabControl1)
        Controls.Add(txt_Master)
        Controls.Add(cmb_Master)
        Controls.Add(pnl_Footer)
        Controls.Add(StatusBar1)
    End Sub

    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAccept.Click
        AcceptData()
    End Sub

    Private Function ShowDialogAsBaseDialog() As DialogResult Implements IBaseDialog.ShowDialog
        Return ShowDialog()
    End Function

    Private Property OwnerAsBaseDialog() As Form Implements IBaseDialog.Owner
        Get
            Return Owner
        End Get
        Set(ByVal value As Form)
            Owner = value
        End Set
    End Property

    ''' <summary>BaseDialog's QuitUnConditionally flag, through the dialog contract.</summary>
    Private Property QuitUnConditionallyAsBaseDialog() As Boolean Implements IBaseDialog.QuitUnConditionally
        Get
            Return QuitUnConditionally
        End Get
        Set(ByVal value As Boolean)
            QuitUnConditionally = value
        End Set
    End Property

End Class
