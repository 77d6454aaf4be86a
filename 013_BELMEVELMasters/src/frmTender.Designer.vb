<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTender
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbMain = New System.Windows.Forms.TableLayoutPanel
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBoxFilter
        Me.lblLedger = New System.Windows.Forms.Label
        Me.cboLedger = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboCurrency = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblFormat = New System.Windows.Forms.Label
        Me.cboFormat = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.chkIsActive = New Landevel.UI.XpCheckBox
        Me.gbValidationFormat = New System.Windows.Forms.GroupBox
        Me.lblValidationMask = New System.Windows.Forms.Label
        Me.txtValidationMask = New Landevel.UI.XpTextBoxFilter
        Me.lblMaskDescription = New System.Windows.Forms.Label
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.gbValidationFormat.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblName, lblLedger, lblCurrency, lblFormat
        '
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name"
        Me.lblName.AutoSize = True
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLedger.Name = "lblLedger"
        Me.lblLedger.Text = "Ledger"
        Me.lblLedger.AutoSize = True
        Me.lblLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Text = "Currency"
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Text = "Format"
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtName, cboLedger, cboCurrency, cboFormat
        '
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 21)
        Me.txtName.TabIndex = 0
        Me.cboLedger.Name = "cboLedger"
        Me.cboLedger.Size = New System.Drawing.Size(250, 21)
        Me.cboLedger.TabIndex = 1
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(250, 21)
        Me.cboCurrency.TabIndex = 2
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(250, 21)
        Me.cboFormat.TabIndex = 3
        '
        'chkIsActive
        '
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.AutoSize = True
        Me.chkIsActive.Checked = True
        Me.chkIsActive.TabIndex = 4
        '
        'gbValidationFormat
        '
        Me.lblValidationMask.Name = "lblValidationMask"
        Me.lblValidationMask.Text = "Validation Mask"
        Me.lblValidationMask.AutoSize = True
        Me.lblValidationMask.Location = New System.Drawing.Point(8, 24)
        Me.txtValidationMask.Name = "txtValidationMask"
        Me.txtValidationMask.Location = New System.Drawing.Point(110, 20)
        Me.txtValidationMask.Size = New System.Drawing.Size(220, 21)
        Me.txtValidationMask.TabIndex = 5
        Me.lblMaskDescription.Name = "lblMaskDescription"
        Me.lblMaskDescription.Text = "Mask Description"
        Me.lblMaskDescription.AutoSize = True
        Me.lblMaskDescription.Location = New System.Drawing.Point(8, 50)
        Me.gbValidationFormat.Controls.Add(Me.lblValidationMask)
        Me.gbValidationFormat.Controls.Add(Me.txtValidationMask)
        Me.gbValidationFormat.Controls.Add(Me.lblMaskDescription)
        Me.gbValidationFormat.Name = "gbValidationFormat"
        Me.gbValidationFormat.Text = "Validation Format"
        Me.gbValidationFormat.Size = New System.Drawing.Size(350, 76)
        '
        'tbMain
        '
        Me.tbMain.ColumnCount = 2
        Me.tbMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.Controls.Add(Me.lblName, 0, 0)
        Me.tbMain.Controls.Add(Me.txtName, 1, 0)
        Me.tbMain.Controls.Add(Me.lblLedger, 0, 1)
        Me.tbMain.Controls.Add(Me.cboLedger, 1, 1)
        Me.tbMain.Controls.Add(Me.lblCurrency, 0, 2)
        Me.tbMain.Controls.Add(Me.cboCurrency, 1, 2)
        Me.tbMain.Controls.Add(Me.lblFormat, 0, 3)
        Me.tbMain.Controls.Add(Me.cboFormat, 1, 3)
        Me.tbMain.Controls.Add(Me.chkIsActive, 1, 4)
        Me.tbMain.Controls.Add(Me.gbValidationFormat, 0, 5)
        Me.tbMain.SetColumnSpan(Me.gbValidationFormat, 2)
        Me.tbMain.RowCount = 6
        Me.tbMain.AutoSize = True
        Me.tbMain.Name = "tbMain"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbMain)
        Me.Panel2.Name = "Panel2"
        '
        'frmTender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(604, 400)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmTender"
        Me.Text = "Tender"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbValidationFormat.ResumeLayout(False)
        Me.gbValidationFormat.PerformLayout()
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Private WithEvents lblFormat As System.Windows.Forms.Label
    Private WithEvents cboFormat As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblName As System.Windows.Forms.Label
    Private WithEvents lblLedger As System.Windows.Forms.Label
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents cboLedger As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents gbValidationFormat As System.Windows.Forms.GroupBox
    Private WithEvents lblCurrency As System.Windows.Forms.Label
    Private WithEvents cboCurrency As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkIsActive As Landevel.UI.XpCheckBox
    Friend WithEvents lblMaskDescription As System.Windows.Forms.Label
    Private WithEvents txtValidationMask As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblValidationMask As System.Windows.Forms.Label
    Private WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
End Class
