Partial Class DlgCRFBTComputation
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkSectionCode As Landevel.UI.XpCheckBox
    Public WithEvents chkShowFbtPaymentDetails As Landevel.UI.XpCheckBox

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkShowFbtPaymentDetails = New Landevel.UI.XpCheckBox
        Me.chkSectionCode = New Landevel.UI.XpCheckBox
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 4)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.SelectedTab = Me.TabPageExt1
        Me.TabControlExt2.Size = New System.Drawing.Size(311, 207)
        Me.TabControlExt2.TabIndex = 48
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkShowFbtPaymentDetails)
        Me.TabPageExt1.Controls.Add(Me.chkSectionCode)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 20)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(309, 186)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "FBT Computation"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'chkShowFbtPaymentDetails
        '
        Me.chkShowFbtPaymentDetails.Location = New System.Drawing.Point(8, 33)
        Me.chkShowFbtPaymentDetails.Name = "chkShowFbtPaymentDetails"
        Me.chkShowFbtPaymentDetails.Size = New System.Drawing.Size(203, 16)
        Me.chkShowFbtPaymentDetails.TabIndex = 46
        Me.chkShowFbtPaymentDetails.Text = "Show FBT Payment Details"
        '
        'chkSectionCode
        '
        Me.chkSectionCode.Location = New System.Drawing.Point(8, 12)
        Me.chkSectionCode.Name = "chkSectionCode"
        Me.chkSectionCode.Size = New System.Drawing.Size(203, 16)
        Me.chkSectionCode.TabIndex = 45
        Me.chkSectionCode.Text = "Section Code"
        '
        'DlgCRFBTComputation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(310, 232)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRFBTComputation"
        Me.TabText = "FBT Computation"
        Me.Text = "FBT Computation"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
