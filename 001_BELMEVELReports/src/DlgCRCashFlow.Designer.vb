Partial Class DlgCRCashFlow
    Inherits BaseDlgReportCustomize

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Erase BELMEVEL.Reports.ShareReports.arrBillReports
        Erase BELMEVEL.Reports.ShareReports.arrBRuleReports
        Erase BELMEVEL.Reports.ShareReports.arrInterestReports
        Erase BELMEVEL.Reports.ShareReports.arrOverDueReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableAgeReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableDueReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableOverDueReports
        Erase BELMEVEL.Reports.ShareReports.arrExchangeVarianceReports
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
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Public WithEvents chkVertical As Landevel.UI.XpCheckBox
    Public WithEvents chkPercent As Landevel.UI.XpCheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRCashFlow))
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
        'PnlButtons
        '
        Me.PnlButtons.Dock = System.Windows.Forms.DockStyle.None
        Me.PnlButtons.DockPadding.Bottom = 15
        Me.PnlButtons.DockPadding.Left = 10
        Me.PnlButtons.DockPadding.Right = 10
        Me.PnlButtons.DockPadding.Top = 10
        Me.PnlButtons.Location = New System.Drawing.Point(-8, 1140)
        Me.PnlButtons.Size = New System.Drawing.Size(0, 0)
        '
        'TabControlExt2
        '
        Me.TabControlExt2.AccessibleDescription = Nothing
        Me.TabControlExt2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlExt2, "TabControlExt2")
        Me.TabControlExt2.BackgroundImage = Nothing
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Font = Nothing
        Me.TabControlExt2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.ShowToolTips = True
        Me.TabControlExt2.TabLayoutType = Syncfusion.Windows.Forms.Tools.TabLayoutType.FixedWithNavigationBox
        '
        'TabPageExt1
        '
        Me.TabPageExt1.AccessibleDescription = Nothing
        Me.TabPageExt1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPageExt1, "TabPageExt1")
        Me.TabPageExt1.BackgroundImage = Nothing
        Me.TabPageExt1.Controls.Add(Me.chkDetailed)
        Me.TabPageExt1.Controls.Add(Me.chkVertical)
        Me.TabPageExt1.Controls.Add(Me.chkPercent)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        '
        'chkDetailed
        '
        resources.ApplyResources(Me.chkDetailed, "chkDetailed")
        Me.chkDetailed.Name = "chkDetailed"
        '
        'chkVertical
        '
        resources.ApplyResources(Me.chkVertical, "chkVertical")
        Me.chkVertical.Name = "chkVertical"
        '
        'chkPercent
        '
        resources.ApplyResources(Me.chkPercent, "chkPercent")
        Me.chkPercent.Name = "chkPercent"
        '
        'DlgCRCashFlow
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.TabControlExt2)
        Me.Font = Nothing
        Me.Name = "DlgCRCashFlow"
        Me.Controls.SetChildIndex(Me.BaseTabControl, 0)
        Me.Controls.SetChildIndex(Me.PnlButtons, 0)
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
