<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRCostCentreBreakup
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

#Region " Windows Form Designer generated code "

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

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkExpandToAllLevel As Landevel.UI.XpCheckBox
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Public WithEvents chkTrans As Landevel.UI.XpCheckBox
    Public WithEvents chkOpenBal As Landevel.UI.XpCheckBox
    Public WithEvents chkPercent As Landevel.UI.XpCheckBox
    Public WithEvents chkCloseBal As Landevel.UI.XpCheckBox
    Public WithEvents chkNettTrans As Landevel.UI.XpCheckBox
    Friend WithEvents CboCostCenter As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboGroupCombo As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblGroupName As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkExpandToAllLevel = New Landevel.UI.XpCheckBox
        Me.chkDetailed = New Landevel.UI.XpCheckBox
        Me.chkTrans = New Landevel.UI.XpCheckBox
        Me.chkOpenBal = New Landevel.UI.XpCheckBox
        Me.chkPercent = New Landevel.UI.XpCheckBox
        Me.chkCloseBal = New Landevel.UI.XpCheckBox
        Me.chkNettTrans = New Landevel.UI.XpCheckBox
        Me.CboCostCenter = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboGroupCombo = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblGroupName = New System.Windows.Forms.Label
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(7, 177)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(373, 300)
        Me.TabControlExt2.TabIndex = 13
        Me.TabControlExt2.ThemesEnabled = True
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkExpandToAllLevel)
        Me.TabPageExt1.Controls.Add(Me.chkDetailed)
        Me.TabPageExt1.Controls.Add(Me.chkTrans)
        Me.TabPageExt1.Controls.Add(Me.chkOpenBal)
        Me.TabPageExt1.Controls.Add(Me.chkPercent)
        Me.TabPageExt1.Controls.Add(Me.chkCloseBal)
        Me.TabPageExt1.Controls.Add(Me.chkNettTrans)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 25)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(371, 274)
        Me.TabPageExt1.TabIndex = 11
        Me.TabPageExt1.Text = "View Option"
        '
        'chkExpandToAllLevel
        '
        Me.chkExpandToAllLevel.BackColor = System.Drawing.Color.Transparent
        Me.chkExpandToAllLevel.ButtonMode = True
        Me.chkExpandToAllLevel.Location = New System.Drawing.Point(83, 10)
        Me.chkExpandToAllLevel.Name = "chkExpandToAllLevel"
        Me.chkExpandToAllLevel.ShowText = ""
        Me.chkExpandToAllLevel.Size = New System.Drawing.Size(184, 16)
        Me.chkExpandToAllLevel.TabIndex = 29
        Me.chkExpandToAllLevel.Text = "Expand to all level"
        '
        'chkDetailed
        '
        Me.chkDetailed.BackColor = System.Drawing.Color.Transparent
        Me.chkDetailed.ButtonMode = True
        Me.chkDetailed.Location = New System.Drawing.Point(83, 58)
        Me.chkDetailed.Name = "chkDetailed"
        Me.chkDetailed.ShowText = ""
        Me.chkDetailed.Size = New System.Drawing.Size(184, 16)
        Me.chkDetailed.TabIndex = 30
        Me.chkDetailed.Text = "Detailed Printing"
        '
        'chkTrans
        '
        Me.chkTrans.BackColor = System.Drawing.Color.Transparent
        Me.chkTrans.ButtonMode = True
        Me.chkTrans.Location = New System.Drawing.Point(83, 74)
        Me.chkTrans.Name = "chkTrans"
        Me.chkTrans.ShowText = ""
        Me.chkTrans.Size = New System.Drawing.Size(184, 16)
        Me.chkTrans.TabIndex = 31
        Me.chkTrans.Text = "Transactions"
        '
        'chkOpenBal
        '
        Me.chkOpenBal.BackColor = System.Drawing.Color.Transparent
        Me.chkOpenBal.ButtonMode = True
        Me.chkOpenBal.Location = New System.Drawing.Point(83, 26)
        Me.chkOpenBal.Name = "chkOpenBal"
        Me.chkOpenBal.ShowText = ""
        Me.chkOpenBal.Size = New System.Drawing.Size(183, 16)
        Me.chkOpenBal.TabIndex = 32
        Me.chkOpenBal.Text = "Opening Balance"
        '
        'chkPercent
        '
        Me.chkPercent.BackColor = System.Drawing.Color.Transparent
        Me.chkPercent.ButtonMode = True
        Me.chkPercent.Location = New System.Drawing.Point(83, 90)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.ShowText = ""
        Me.chkPercent.Size = New System.Drawing.Size(184, 16)
        Me.chkPercent.TabIndex = 34
        Me.chkPercent.Text = "Percent"
        '
        'chkCloseBal
        '
        Me.chkCloseBal.BackColor = System.Drawing.Color.Transparent
        Me.chkCloseBal.ButtonMode = True
        Me.chkCloseBal.Location = New System.Drawing.Point(83, 42)
        Me.chkCloseBal.Name = "chkCloseBal"
        Me.chkCloseBal.ShowText = ""
        Me.chkCloseBal.Size = New System.Drawing.Size(184, 16)
        Me.chkCloseBal.TabIndex = 33
        Me.chkCloseBal.Text = "Closing Balance"
        '
        'chkNettTrans
        '
        Me.chkNettTrans.BackColor = System.Drawing.Color.Transparent
        Me.chkNettTrans.ButtonMode = True
        Me.chkNettTrans.Location = New System.Drawing.Point(83, 106)
        Me.chkNettTrans.Name = "chkNettTrans"
        Me.chkNettTrans.ShowText = ""
        Me.chkNettTrans.Size = New System.Drawing.Size(184, 16)
        Me.chkNettTrans.TabIndex = 35
        Me.chkNettTrans.Text = "Net Transactions"
        '
        'CboCostCenter
        '
        Me.CboCostCenter.Location = New System.Drawing.Point(124, 121)
        Me.CboCostCenter.Name = "CboCostCenter"
        Me.CboCostCenter.Size = New System.Drawing.Size(201, 21)
        Me.CboCostCenter.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.CboCostCenter.TabIndex = 115
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "Cost Centre"
        '
        'cboGroupCombo
        '
        Me.cboGroupCombo.Location = New System.Drawing.Point(124, 86)
        Me.cboGroupCombo.Name = "cboGroupCombo"
        Me.cboGroupCombo.Size = New System.Drawing.Size(201, 21)
        Me.cboGroupCombo.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.cboGroupCombo.TabIndex = 112
        '
        'lblGroupName
        '
        Me.lblGroupName.Location = New System.Drawing.Point(30, 90)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(88, 16)
        Me.lblGroupName.TabIndex = 113
        Me.lblGroupName.Text = "Group Cost Id"
        '
        'DlgCRCostCentreBreakup
        '
        Me.ClientSize = New System.Drawing.Size(355, 152)
        Me.Controls.Add(Me.CboCostCenter)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboGroupCombo)
        Me.Controls.Add(Me.lblGroupName)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRCostCentreBreakup"
        Me.Text = "Cost Centre Breakup"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        Me.Controls.SetChildIndex(Me.lblGroupName, 0)
        Me.Controls.SetChildIndex(Me.cboGroupCombo, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.CboCostCenter, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
