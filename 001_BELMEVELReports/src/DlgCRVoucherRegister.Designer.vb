Partial Class DlgCRVoucherRegister
    Inherits BaseDlgReportCustomize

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPeriodicity As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboVchType As BELMEVEL.UI.Controls.AutoCompleteCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.cboVchType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPeriodicity = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SeparatorColor = System.Drawing.Color.White
        Me.TabControlExt2.Size = New System.Drawing.Size(0, 0)
        Me.TabControlExt2.TabIndex = 105
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.cboVchType)
        Me.TabPageExt1.Controls.Add(Me.Label2)
        Me.TabPageExt1.Controls.Add(Me.cboPeriodicity)
        Me.TabPageExt1.Controls.Add(Me.Label1)
        Me.TabPageExt1.ImageIndex = 1
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(-2, -26)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Report Options"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'cboVchType
        '
        Me.cboVchType.DisplayMember = "label"
        Me.cboVchType.Location = New System.Drawing.Point(80, 88)
        Me.cboVchType.MaxDropDownItems = 4
        Me.cboVchType.Name = "cboVchType"
        Me.cboVchType.OnChangeSet = True
        Me.cboVchType.Size = New System.Drawing.Size(136, 21)
        Me.cboVchType.TabIndex = 3
        Me.cboVchType.TabOnEnter = True
        Me.cboVchType.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "V"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPeriodicity
        '
        Me.cboPeriodicity.Location = New System.Drawing.Point(80, 40)
        Me.cboPeriodicity.Name = "cboPeriodicity"
        Me.cboPeriodicity.OnChangeSet = True
        Me.cboPeriodicity.Size = New System.Drawing.Size(136, 21)
        Me.cboPeriodicity.TabIndex = 1
        Me.cboPeriodicity.TabOnEnter = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "P"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DlgCRVoucherRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(238, 256)
        Me.Name = "DlgCRVoucherRegister"
        Me.Controls.Add(Me.TabControlExt2)
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
