Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeClassDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl
        Me.btnClose = New DORLEVIA.ToolbarButtonXP
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(8, 56)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(288, 208)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.FontSizeDelta = 2
        Me.LabelControl1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LabelControl1.Location = New System.Drawing.Point(8, 8)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 18)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Class Entitlements"
        '
        'lblEmployee
        '
        Me.lblEmployee.AllowHtmlString = True
        Me.lblEmployee.Location = New System.Drawing.Point(120, 8)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(103, 13)
        Me.lblEmployee.TabIndex = 2
        Me.lblEmployee.Text = "<b><color=Blue>abc</color></b>"
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnClose.Image = Global.BELMEVEL.Payroll.My.Resources.Resources.Close
        Me.btnClose.ImageAlign = DORLEVIA.eImageAlign.eIAL_Left
        Me.btnClose.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnClose.Location = New System.Drawing.Point(224, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 23)
        Me.btnClose.TabIndex = 471
        Me.btnClose.Text = "&Close"
        Me.btnClose.ToolTipText = "Close"
        '
        'frmEmployeeClassDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(304, 270)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblEmployee)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.grd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEmployeeClassDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entitlement Details"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Private WithEvents btnClose As DORLEVIA.ToolbarButtonXP
End Class
