<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecallObject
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton
        Me.cmdRecall = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(0, 24)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(560, 336)
        Me.grd.TabIndex = 2
        Me.grd.Tag = "BUILTIN"
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdExit.Location = New System.Drawing.Point(188, 366)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Tag = "BUILTIN"
        Me.cmdExit.Text = "&Exit"
        '
        'cmdRecall
        '
        Me.cmdRecall.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdRecall.Location = New System.Drawing.Point(268, 366)
        Me.cmdRecall.Name = "cmdRecall"
        Me.cmdRecall.TabIndex = 7
        Me.cmdRecall.Tag = "BUILTIN"
        Me.cmdRecall.Text = "&Recall"
        '
        'cmdDel
        '
        Me.cmdDel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdDel.Location = New System.Drawing.Point(15, 366)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.TabIndex = 6
        Me.cmdDel.Tag = "BUILTIN"
        Me.cmdDel.Text = "&Delete"
        '
        'frmRecallObject
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(562, 400)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdRecall)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.grd)
        Me.Name = "frmRecallObject"
        Me.Text = "Voucher List"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRecall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDel As DevExpress.XtraEditors.SimpleButton
End Class
