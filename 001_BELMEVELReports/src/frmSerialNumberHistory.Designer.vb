<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerialNumberHistory
    Inherits BELMEVEL.Reports.BaseReports

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.pnlGridContainer.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.pnlGridContainer)
        '
        'grd
        '
        Me.grd.AccessibleName = "Details Grid"
        '
        'grdGT
        '
        Me.grdGT.Location = New System.Drawing.Point(12, 180)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Size = New System.Drawing.Size(300, 76)
        Me.grdGT.TabIndex = 1
        '
        'frmSerialNumberHistory
        '
        Me.ClientSize = New System.Drawing.Size(312, 270)
        Me.Name = "frmSerialNumberHistory"
        Me.pnlGridContainer.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
