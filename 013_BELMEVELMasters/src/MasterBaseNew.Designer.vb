Namespace Global.BELMEVEL
Partial Class MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents cmdCreateUDFField As Landevel.UI.XpButton
    Friend WithEvents cmdEnterUDFData As Landevel.UI.XpButton
    Public WithEvents AutoLabel1 As System.Windows.Forms.Label
    Public WithEvents cmbUnderView As UI.Controls.AutoCompleteCombo
    Protected WithEvents ScrollPanel2 As Dashboard.Windows.Forms.ScrollPanel
    Public WithEvents tbiCommonTasks As Dashboard.Windows.Forms.XPTaskBarBoxItem
    Private WithEvents XpTaskBarBox2 As Dashboard.Windows.Forms.XPCompanyDetails
    Private WithEvents Timer1 As System.Timers.Timer
    Private WithEvents ImageList1 As ImageList
    Private WithEvents ImageList2 As ImageList
    Public WithEvents XPQuickHelp As Dashboard.Windows.Forms.XPTaskBarBox
    Private WithEvents lblQuickHelpTitle As System.Windows.Forms.Label
    Private WithEvents lblQuickHelp As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents txtDummySaveHandler As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The panel that holds a screen's own entry controls, and the hidden-by-default strip with the
    ''' master's name box that a screen shows when it needs it.
    ''' </summary>
    Protected WithEvents pnlOuterSub As System.Windows.Forms.Panel
    Protected WithEvents pnlMasterName As System.Windows.Forms.Panel
    Protected WithEvents txtName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The layout table a screen's designer may place its rows in, and the Save item of the
    ''' screen's bar, which a screen disables while it cannot save.
    ''' </summary>
    Protected WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents bsiSave As DevExpress.XtraBars.BarSubItem
    ''' <summary>The screen's toolbar of master commands.</summary>
    Protected WithEvents MasterToolbar As System.Windows.Forms.ToolStrip
#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlOuterSub = New System.Windows.Forms.Panel
        Me.pnlMasterName = New System.Windows.Forms.Panel
        Me.txtName = New System.Windows.Forms.TextBox
        Me.cmbUnderView = New UI.Controls.AutoCompleteCombo
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.bsiSave = New DevExpress.XtraBars.BarSubItem
        Me.MasterToolbar = New System.Windows.Forms.ToolStrip
        Me.cmdCreateUDFField = New Landevel.UI.XpButton With {.Name = "cmdCreateUDFField", .Text = "Create UDF Field", .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.cmdEnterUDFData = New Landevel.UI.XpButton With {.Name = "cmdEnterUDFData", .Text = "Enter UDF Data", .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.tbiCommonTasks = New Dashboard.Windows.Forms.XPTaskBarBoxItem With {.Name = "tbiCommonTasks", .Caption = "Common Tasks", .Dock = System.Windows.Forms.DockStyle.Top, .Visible = False}
        Me.pnlMasterName.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(8, 4)
        Me.txtName.Name = "txtName"
        '
        'pnlMasterName
        '
        Me.cmbUnderView.Location = New System.Drawing.Point(220, 4)
        Me.cmbUnderView.Name = "cmbUnderView"
        Me.cmbUnderView.Width = 200
        Me.pnlMasterName.Controls.Add(Me.txtName)
        Me.pnlMasterName.Controls.Add(Me.cmbUnderView)
        Me.pnlMasterName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMasterName.Height = 28
        Me.pnlMasterName.Name = "pnlMasterName"
        Me.pnlMasterName.Visible = False
        '
        'pnlOuterSub
        '
        Me.pnlOuterSub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOuterSub.Name = "pnlOuterSub"
        '
        'MasterBaseNew
        '
        Me.Controls.Add(Me.pnlOuterSub)
        Me.Controls.Add(Me.pnlMasterName)
        Me.Controls.Add(Me.cmdCreateUDFField)
        Me.Controls.Add(Me.cmdEnterUDFData)
        Me.pnlLeftContainer.Controls.Add(Me.tbiCommonTasks)
        Me.tbiCommonTasks.BringToFront()
        Me.pnlOuterSub.SendToBack()
        Me.pnlMasterName.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region
End Class
End Namespace
