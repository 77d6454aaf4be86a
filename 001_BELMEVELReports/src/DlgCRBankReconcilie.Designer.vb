<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRBankReconcilie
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
    Friend WithEvents TabControlAdv1 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents CboLedger As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents ChkNarration As Landevel.UI.XpCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTransactions As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents ChkReconcilie As Landevel.UI.XpCheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRBankReconcilie))
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.ChkReconcilie = New Landevel.UI.XpCheckBox
        Me.cboTransactions = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.CboLedger = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChkNarration = New Landevel.UI.XpCheckBox
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.BeforeTouchSize = New System.Drawing.Size(339, 288)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv1)
        Me.TabControlAdv1.InactiveTabColor = System.Drawing.SystemColors.Control
        Me.TabControlAdv1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.SelectedTabColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabControlAdv1.Size = New System.Drawing.Size(339, 288)
        Me.TabControlAdv1.TabIndex = 1
        Me.TabControlAdv1.Text = "TabControlAdv1"
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.Controls.Add(Me.ChkReconcilie)
        Me.TabPageAdv1.Controls.Add(Me.cboTransactions)
        Me.TabPageAdv1.Controls.Add(Me.Label2)
        Me.TabPageAdv1.Controls.Add(Me.CboLedger)
        Me.TabPageAdv1.Controls.Add(Me.Label1)
        Me.TabPageAdv1.Controls.Add(Me.ChkNarration)
        Me.TabPageAdv1.Location = New System.Drawing.Point(3, 23)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Size = New System.Drawing.Size(333, 262)
        Me.TabPageAdv1.TabIndex = 0
        Me.TabPageAdv1.Text = "Option"
        Me.TabPageAdv1.ThemesEnabled = True
        '
        'ChkReconcilie
        '
        Me.ChkReconcilie.Checked = True
        Me.ChkReconcilie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkReconcilie.Location = New System.Drawing.Point(147, 133)
        Me.ChkReconcilie.Name = "ChkReconcilie"
        Me.ChkReconcilie.Size = New System.Drawing.Size(112, 16)
        Me.ChkReconcilie.TabIndex = 63
        Me.ChkReconcilie.Text = "Reconciliation"
        Me.ChkReconcilie.TickColor = System.Drawing.Color.Black
        '
        'cboTransactions
        '
        Me.cboTransactions.ArrowColor = System.Drawing.Color.Black
        Me.cboTransactions.BackColor = System.Drawing.SystemColors.Window
        Me.cboTransactions.DisabledForeColor = System.Drawing.SystemColors.GrayText
        Me.cboTransactions.FlatAppearance = False
        Me.cboTransactions.FlatBorderColor = System.Drawing.Color.Empty
        Me.cboTransactions.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboTransactions.ItemHeight = 13
        Me.cboTransactions.Location = New System.Drawing.Point(13, 110)
        Me.cboTransactions.MaxDropDownItems = 6
        Me.cboTransactions.Name = "cboTransactions"
        Me.cboTransactions.Size = New System.Drawing.Size(307, 21)
        Me.cboTransactions.TabIndex = 62
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 16)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Transactions :"
        '
        'CboLedger
        '
        Me.CboLedger.ArrowColor = System.Drawing.Color.Black
        Me.CboLedger.BackColor = System.Drawing.SystemColors.Window
        Me.CboLedger.DisabledForeColor = System.Drawing.SystemColors.GrayText
        Me.CboLedger.FlatAppearance = False
        Me.CboLedger.FlatBorderColor = System.Drawing.Color.Empty
        Me.CboLedger.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CboLedger.ItemHeight = 13
        Me.CboLedger.Location = New System.Drawing.Point(13, 46)
        Me.CboLedger.MaxDropDownItems = 6
        Me.CboLedger.Name = "CboLedger"
        Me.CboLedger.Size = New System.Drawing.Size(304, 21)
        Me.CboLedger.TabIndex = 60
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 16)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Ledger :"
        '
        'ChkNarration
        '
        Me.ChkNarration.Checked = True
        Me.ChkNarration.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkNarration.Location = New System.Drawing.Point(16, 133)
        Me.ChkNarration.Name = "ChkNarration"
        Me.ChkNarration.Size = New System.Drawing.Size(104, 16)
        Me.ChkNarration.TabIndex = 50
        Me.ChkNarration.Text = "Show Narration"
        Me.ChkNarration.TickColor = System.Drawing.Color.Black
        '
        'DlgCRBankReconcilie
        '
        Me.AccessibleName = "DlgCRBankReconcil"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(340, 289)
        Me.Controls.Add(Me.TabControlAdv1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DlgCRBankReconcilie"
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
