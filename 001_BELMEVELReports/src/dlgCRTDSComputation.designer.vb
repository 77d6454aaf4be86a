#Region " Imports "

Imports BELMEVEL.UI.Controls
Imports Landevel.UI
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools

#End Region

Partial Class DlgCRTDSComputation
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkShowPartyTDS_PAN_Number = New Landevel.UI.XpCheckBox
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(11, 3)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(471, 259)
        Me.TabControlExt2.TabIndex = 0
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkShowPartyTDS_PAN_Number)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 21)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(468, 236)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "General"
        Me.TabPageExt1.ThemesEnabled = False
        '
        'chkShowPartyTDS_PAN_Number
        '
        Me.chkShowPartyTDS_PAN_Number.AutoSize = True
        Me.chkShowPartyTDS_PAN_Number.Checked = True
        Me.chkShowPartyTDS_PAN_Number.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowPartyTDS_PAN_Number.Location = New System.Drawing.Point(13, 12)
        Me.chkShowPartyTDS_PAN_Number.Name = "chkShowPartyTDS_PAN_Number"
        Me.chkShowPartyTDS_PAN_Number.Size = New System.Drawing.Size(146, 18)
        Me.chkShowPartyTDS_PAN_Number.TabIndex = 0
        Me.chkShowPartyTDS_PAN_Number.Text = "Show Party TDS PAN No"
        Me.chkShowPartyTDS_PAN_Number.UseVisualStyleBackColor = True
        Me.chkShowPartyTDS_PAN_Number.Visible = False
        '
        'DlgCRTDSComputation
        '
        Me.ClientSize = New System.Drawing.Size(493, 294)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRTDSComputation"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents chkShowPartyTDS_PAN_Number As Landevel.UI.XpCheckBox

End Class
