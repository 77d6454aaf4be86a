<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRBalanceSheet
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Private WithEvents chkAsLiability As Landevel.UI.XpCheckBox
    Private WithEvents chkPercent As Landevel.UI.XpCheckBox
    Private WithEvents chkVertical As Landevel.UI.XpCheckBox
    Private WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Friend WithEvents cboValuation As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents rdoLA As Landevel.UI.XpRadioButton
    Friend WithEvents rdoAL As Landevel.UI.XpRadioButton
    Friend WithEvents GroupBox1 As Landevel.UI.XpGroupBox2
    Private WithEvents Label4 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.GroupBox1 = New Landevel.UI.XpGroupBox2()
        Me.cboValuation = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkAsLiability = New Landevel.UI.XpCheckBox()
        Me.chkPercent = New Landevel.UI.XpCheckBox()
        Me.chkVertical = New Landevel.UI.XpCheckBox()
        Me.chkDetailed = New Landevel.UI.XpCheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rdoLA = New Landevel.UI.XpRadioButton()
        Me.rdoAL = New Landevel.UI.XpRadioButton()
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.AccessibleName = "TabControl"
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(339, 269)
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.InactiveTabColor = System.Drawing.SystemColors.Control
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedTabColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabControlExt2.Size = New System.Drawing.Size(339, 269)
        Me.TabControlExt2.TabIndex = 1
        Me.TabControlExt2.Text = "TabControl"
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.GroupBox1)
        Me.TabPageExt1.Location = New System.Drawing.Point(3, 23)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(333, 243)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Option"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboValuation)
        Me.GroupBox1.Controls.Add(Me.chkAsLiability)
        Me.GroupBox1.Controls.Add(Me.chkPercent)
        Me.GroupBox1.Controls.Add(Me.chkVertical)
        Me.GroupBox1.Controls.Add(Me.chkDetailed)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.rdoLA)
        Me.GroupBox1.Controls.Add(Me.rdoAL)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 225)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Balance Sheet"
        '
        'cboValuation
        '
        Me.cboValuation.ArrowColor = System.Drawing.Color.Black
        Me.cboValuation.BackColor = System.Drawing.SystemColors.Window
        Me.cboValuation.DisabledForeColor = System.Drawing.SystemColors.GrayText
        Me.cboValuation.FlatAppearance = False
        Me.cboValuation.FlatBorderColor = System.Drawing.Color.Empty
        Me.cboValuation.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboValuation.ItemHeight = 13
        Me.cboValuation.Location = New System.Drawing.Point(88, 204)
        Me.cboValuation.MaxDropDownItems = 6
        Me.cboValuation.Name = "cboValuation"
        Me.cboValuation.Size = New System.Drawing.Size(232, 21)
        Me.cboValuation.TabIndex = 64
        '
        'chkAsLiability
        '
        Me.chkAsLiability.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAsLiability.Location = New System.Drawing.Point(51, 168)
        Me.chkAsLiability.Name = "chkAsLiability"
        Me.chkAsLiability.Size = New System.Drawing.Size(90, 14)
        Me.chkAsLiability.TabIndex = 5
        Me.chkAsLiability.Text = "As Liability"
        Me.chkAsLiability.TickColor = System.Drawing.Color.Black
        '
        'chkPercent
        '
        Me.chkPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPercent.Location = New System.Drawing.Point(51, 152)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.Size = New System.Drawing.Size(104, 14)
        Me.chkPercent.TabIndex = 4
        Me.chkPercent.Text = "As Percentage"
        Me.chkPercent.TickColor = System.Drawing.Color.Black
        '
        'chkVertical
        '
        Me.chkVertical.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVertical.Location = New System.Drawing.Point(51, 136)
        Me.chkVertical.Name = "chkVertical"
        Me.chkVertical.Size = New System.Drawing.Size(104, 14)
        Me.chkVertical.TabIndex = 3
        Me.chkVertical.Text = "As Vertical"
        Me.chkVertical.TickColor = System.Drawing.Color.Black
        '
        'chkDetailed
        '
        Me.chkDetailed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDetailed.Location = New System.Drawing.Point(36, 20)
        Me.chkDetailed.Name = "chkDetailed"
        Me.chkDetailed.Size = New System.Drawing.Size(120, 14)
        Me.chkDetailed.TabIndex = 0
        Me.chkDetailed.Text = "Detailed"
        Me.chkDetailed.TickColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(184, 24)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Valuation Type"
        '
        'rdoLA
        '
        Me.rdoLA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoLA.Location = New System.Drawing.Point(150, 80)
        Me.rdoLA.Name = "rdoLA"
        Me.rdoLA.Size = New System.Drawing.Size(136, 16)
        Me.rdoLA.TabIndex = 2
        Me.rdoLA.Text = "Liability on Right Side"
        Me.rdoLA.TickColor = System.Drawing.Color.Black
        '
        'rdoAL
        '
        Me.rdoAL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAL.Location = New System.Drawing.Point(8, 80)
        Me.rdoAL.Name = "rdoAL"
        Me.rdoAL.Size = New System.Drawing.Size(136, 16)
        Me.rdoAL.TabIndex = 1
        Me.rdoAL.Text = "Liability on Left Side"
        Me.rdoAL.TickColor = System.Drawing.Color.Black
        '
        'DlgCRBalanceSheet
        '
        Me.AccessibleName = "DlgCRBalanceSh"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(340, 270)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRBalanceSheet"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
