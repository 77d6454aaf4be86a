Partial Class DlgCRFundFlow
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkPercent As Landevel.UI.XpCheckBox
    Public WithEvents chkVertical As Landevel.UI.XpCheckBox
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkDetailed = New Landevel.UI.XpCheckBox
        Me.chkVertical = New Landevel.UI.XpCheckBox
        Me.chkPercent = New Landevel.UI.XpCheckBox
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BorderSide = System.Windows.Forms.Border3DSide.Bottom
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.ShowTabs = True
        Me.TabControlExt2.Size = New System.Drawing.Size(488, 417)
        Me.TabControlExt2.TabIndex = 3
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TabPageExt1.Controls.Add(Me.chkDetailed)
        Me.TabPageExt1.Controls.Add(Me.chkVertical)
        Me.TabPageExt1.Controls.Add(Me.chkPercent)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 21)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(486, 395)
        Me.TabPageExt1.TabIndex = 3
        Me.TabPageExt1.TabItemSize = New System.Drawing.Size(77, 22)
        Me.TabPageExt1.Text = "TabPageExt1"
        '
        'chkDetailed
        '
        Me.chkDetailed.Checked = True
        Me.chkDetailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDetailed.Location = New System.Drawing.Point(16, 88)
        Me.chkDetailed.Name = "chkDetailed"
        Me.chkDetailed.OffColor = System.Drawing.Color.WhiteSmoke
        Me.chkDetailed.Size = New System.Drawing.Size(232, 24)
        Me.chkDetailed.TabIndex = 2
        Me.chkDetailed.Text = "Detailed"
        '
        'chkVertical
        '
        Me.chkVertical.Checked = True
        Me.chkVertical.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVertical.Location = New System.Drawing.Point(16, 40)
        Me.chkVertical.Name = "chkVertical"
        Me.chkVertical.OffColor = System.Drawing.Color.WhiteSmoke
        Me.chkVertical.Size = New System.Drawing.Size(232, 24)
        Me.chkVertical.TabIndex = 1
        Me.chkVertical.Text = "Vertical"
        '
        'chkPercent
        '
        Me.chkPercent.Checked = True
        Me.chkPercent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPercent.Location = New System.Drawing.Point(16, 24)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.OffColor = System.Drawing.Color.WhiteSmoke
        Me.chkPercent.Size = New System.Drawing.Size(232, 24)
        Me.chkPercent.TabIndex = 0
        Me.chkPercent.Text = "Percent"
        '
        'DlgCRFundFlow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(488, 417)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRFundFlow"
        Me.Text = "Customize"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
