Partial Class DlgCRVATVouchers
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboVATClassification As BELMEVEL.UI.Controls.AutoCompleteCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.cboVATClassification = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.TabPageExt1.Controls.Add(Me.cboVATClassification)
        Me.TabPageExt1.Controls.Add(Me.Label4)
        Me.TabPageExt1.ImageIndex = 1
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(-2, -26)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Report Options"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'cboVATClassification
        '
        Me.cboVATClassification.Location = New System.Drawing.Point(160, 40)
        Me.cboVATClassification.MaxDropDownItems = 7
        Me.cboVATClassification.Name = "cboVATClassification"
        Me.cboVATClassification.OnChangeSet = True
        Me.cboVATClassification.Size = New System.Drawing.Size(200, 21)
        Me.cboVATClassification.TabIndex = 3
        Me.cboVATClassification.TabOnEnter = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "VAT Classification"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DlgCRVATVouchers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(238, 256)
        Me.Name = "DlgCRVATVouchers"
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
