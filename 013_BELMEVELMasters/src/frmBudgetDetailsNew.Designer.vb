<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBudgetDetailsNew
    Inherits BaseDialog2

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents grdBPD As GridExtensions.DataEntryGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblDateRange = New System.Windows.Forms.Label
        Me.grdBPD = New GridExtensions.DataEntryGrid
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(424, 20)
        Me.lblTitle.Text = ""
        '
        'lblDateRange
        '
        Me.lblDateRange.Location = New System.Drawing.Point(8, 30)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(424, 20)
        Me.lblDateRange.Text = ""
        '
        'grdBPD
        '
        Me.grdBPD.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdBPD.Location = New System.Drawing.Point(8, 54)
        Me.grdBPD.Name = "grdBPD"
        Me.grdBPD.Size = New System.Drawing.Size(424, 120)
        Me.grdBPD.TabIndex = 0
        '
        'frmBudgetDetailsNew
        '
        Me.ClientSize = New System.Drawing.Size(440, 182)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.grdBPD)
        Me.Name = "frmBudgetDetailsNew"
        Me.Text = "Budget Details"
        Me.ResumeLayout(False)
    End Sub

End Class
