Partial Public Class frmFundFlow
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.lblAutoColumn = New System.Windows.Forms.Label
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlGridContainer.BackColor = System.Drawing.SystemColors.Window
        Me.pnlGridContainer.Location = New System.Drawing.Point(280, 48)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(448, 168)
        Me.pnlGridContainer.TabIndex = 0
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Height = 24
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        '
        'grd
        '
        Me.grd.AlwaysInEditMode = False
        Me.grd.GridAllowAutoFormat = False
        Me.grd.Name = "grd"
        '
        'grdGT
        '
        Me.grdGT.AlwaysInEditMode = False
        Me.grdGT.GridAllowAutoFormat = False
        Me.grdGT.Name = "grdGT"
        '
        'lblAutoColumn
        '
        Me.lblAutoColumn.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblAutoColumn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAutoColumn.Location = New System.Drawing.Point(256, 96)
        Me.lblAutoColumn.Name = "lblAutoColumn"
        Me.lblAutoColumn.Size = New System.Drawing.Size(120, 16)
        Me.lblAutoColumn.TabIndex = 1
        '
        'frmGrpSummary
        '
        Me.ClientSize = New System.Drawing.Size(716, 432)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Controls.Add(Me.lblAutoColumn)
        Me.Name = "frmGrpSummary"
        Me.Text = "Group Summary"
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAutoColumn As System.Windows.Forms.Label
    Friend WithEvents grdGT As GridExtensions.MyGridControl
End Class
