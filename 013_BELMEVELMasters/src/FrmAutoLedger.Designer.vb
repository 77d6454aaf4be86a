<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutoLedger
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBoxImage = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckBoxHoverImage = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.pnlTitle = New DevExpress.XtraEditors.PanelControl With {.Name = "pnlTitle", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 28}
        Me.lblTitle = New System.Windows.Forms.Label With {.Name = "lblTitle", .Dock = System.Windows.Forms.DockStyle.Fill, .Text = "Auto Create Ledgers"}
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl With {.Name = "pnlMain", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tlAccounts = New DevExpress.XtraTreeList.TreeList With {.Name = "tlAccounts", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.pbStatus = New DevExpress.XtraEditors.ProgressBarControl With {.Name = "pbStatus", .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.cmdGenerate = New DevExpress.XtraEditors.SimpleButton With {.Name = "cmdGenerate", .Dock = System.Windows.Forms.DockStyle.Bottom, .Text = "Generate"}
        Me.pnlTitle.Controls.Add(Me.lblTitle)
        Me.pnlMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.tlAccounts, Me.pbStatus, Me.cmdGenerate})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlMain, Me.pnlTitle})
        Me.Name = "FrmAutoLedger"
        Me.Text = "Auto Create Ledgers"
    End Sub

    Private WithEvents CheckBoxImage As System.Windows.Forms.ImageList
    Friend WithEvents tlAccounts As DevExpress.XtraTreeList.TreeList
    Friend WithEvents cmdGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents pnlTitle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents CheckBoxHoverImage As System.Windows.Forms.ImageList

End Class
