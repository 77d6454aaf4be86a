<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCCostingDetails
    Inherits BaseDialog2

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBankCommission = New Landevel.UI.XpTextBox2
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtClosingMargin = New Landevel.UI.XpTextBox2
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOpeningMargin = New Landevel.UI.XpTextBox2
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPNTCost = New Landevel.UI.XpTextBox2
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFCCAmount = New Landevel.UI.XpTextBox2
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBankInterest = New Landevel.UI.XpTextBox2
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtOthersCost = New Landevel.UI.XpTextBox2
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAssessableValue = New Landevel.UI.XpTextBox2
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCustomDuty = New Landevel.UI.XpTextBox2
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtVATAmount = New Landevel.UI.XpTextBox2
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAITAmount = New Landevel.UI.XpTextBox2
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtJettyCost = New Landevel.UI.XpTextBox2
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtHandlingCost = New Landevel.UI.XpTextBox2
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTransportationCost = New Landevel.UI.XpTextBox2
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLCAmendmentCost = New Landevel.UI.XpTextBox2
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCFLessCommission = New Landevel.UI.XpTextBox2
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCFCommission = New Landevel.UI.XpTextBox2
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtMiscExpenses = New Landevel.UI.XpTextBox2
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPSICharge = New Landevel.UI.XpTextBox2
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSDAmount = New Landevel.UI.XpTextBox2
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDFVAT = New Landevel.UI.XpTextBox2
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtIDSCAmount = New Landevel.UI.XpTextBox2
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label23 = New System.Windows.Forms.Label
        Me.XpTextBox21 = New Landevel.UI.XpTextBox2
        Me.XpTextBox22 = New Landevel.UI.XpTextBox2
        Me.XpTextBox23 = New Landevel.UI.XpTextBox2
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1, txtBankCommission
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Bank Commission"
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBankCommission.Name = "txtBankCommission"
        Me.txtBankCommission.Size = New System.Drawing.Size(200, 21)
        Me.txtBankCommission.TabIndex = 0
        '
        'Label2, txtClosingMargin
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Closing Margin"
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtClosingMargin.Name = "txtClosingMargin"
        Me.txtClosingMargin.Size = New System.Drawing.Size(200, 21)
        Me.txtClosingMargin.TabIndex = 1
        '
        'Label3, txtOpeningMargin
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Opening Margin"
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtOpeningMargin.Name = "txtOpeningMargin"
        Me.txtOpeningMargin.Size = New System.Drawing.Size(200, 21)
        Me.txtOpeningMargin.TabIndex = 2
        '
        'Label4, txtPNTCost
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "PNT Cost"
        Me.Label4.AutoSize = True
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPNTCost.Name = "txtPNTCost"
        Me.txtPNTCost.Size = New System.Drawing.Size(200, 21)
        Me.txtPNTCost.TabIndex = 3
        '
        'Label5, txtFCCAmount
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "FCC Amount"
        Me.Label5.AutoSize = True
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFCCAmount.Name = "txtFCCAmount"
        Me.txtFCCAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtFCCAmount.TabIndex = 4
        '
        'Label6, txtBankInterest
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Bank Interest"
        Me.Label6.AutoSize = True
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBankInterest.Name = "txtBankInterest"
        Me.txtBankInterest.Size = New System.Drawing.Size(200, 21)
        Me.txtBankInterest.TabIndex = 5
        '
        'Label7, txtOthersCost
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Others Cost"
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtOthersCost.Name = "txtOthersCost"
        Me.txtOthersCost.Size = New System.Drawing.Size(200, 21)
        Me.txtOthersCost.TabIndex = 6
        '
        'Label8, txtAssessableValue
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Assessable Value"
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAssessableValue.Name = "txtAssessableValue"
        Me.txtAssessableValue.Size = New System.Drawing.Size(200, 21)
        Me.txtAssessableValue.TabIndex = 7
        '
        'Label9, txtCustomDuty
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Custom Duty"
        Me.Label9.AutoSize = True
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCustomDuty.Name = "txtCustomDuty"
        Me.txtCustomDuty.Size = New System.Drawing.Size(200, 21)
        Me.txtCustomDuty.TabIndex = 8
        '
        'Label10, txtVATAmount
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "VAT Amount"
        Me.Label10.AutoSize = True
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtVATAmount.Name = "txtVATAmount"
        Me.txtVATAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtVATAmount.TabIndex = 9
        '
        'Label11, txtAITAmount
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "AIT Amount"
        Me.Label11.AutoSize = True
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAITAmount.Name = "txtAITAmount"
        Me.txtAITAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtAITAmount.TabIndex = 10
        '
        'Label12, txtJettyCost
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Jetty Cost"
        Me.Label12.AutoSize = True
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtJettyCost.Name = "txtJettyCost"
        Me.txtJettyCost.Size = New System.Drawing.Size(200, 21)
        Me.txtJettyCost.TabIndex = 11
        '
        'Label13, txtHandlingCost
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Handling Cost"
        Me.Label13.AutoSize = True
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHandlingCost.Name = "txtHandlingCost"
        Me.txtHandlingCost.Size = New System.Drawing.Size(200, 21)
        Me.txtHandlingCost.TabIndex = 12
        '
        'Label14, txtTransportationCost
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Transportation Cost"
        Me.Label14.AutoSize = True
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTransportationCost.Name = "txtTransportationCost"
        Me.txtTransportationCost.Size = New System.Drawing.Size(200, 21)
        Me.txtTransportationCost.TabIndex = 13
        '
        'Label15, txtLCAmendmentCost
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "LC Amendment Cost"
        Me.Label15.AutoSize = True
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLCAmendmentCost.Name = "txtLCAmendmentCost"
        Me.txtLCAmendmentCost.Size = New System.Drawing.Size(200, 21)
        Me.txtLCAmendmentCost.TabIndex = 14
        '
        'Label16, txtCFLessCommission
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "CF Less Commission"
        Me.Label16.AutoSize = True
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCFLessCommission.Name = "txtCFLessCommission"
        Me.txtCFLessCommission.Size = New System.Drawing.Size(200, 21)
        Me.txtCFLessCommission.TabIndex = 15
        '
        'Label17, txtCFCommission
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "CF Commission"
        Me.Label17.AutoSize = True
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCFCommission.Name = "txtCFCommission"
        Me.txtCFCommission.Size = New System.Drawing.Size(200, 21)
        Me.txtCFCommission.TabIndex = 16
        '
        'Label18, txtMiscExpenses
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Misc Expenses"
        Me.Label18.AutoSize = True
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMiscExpenses.Name = "txtMiscExpenses"
        Me.txtMiscExpenses.Size = New System.Drawing.Size(200, 21)
        Me.txtMiscExpenses.TabIndex = 17
        '
        'Label19, txtPSICharge
        '
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "PSI Charge"
        Me.Label19.AutoSize = True
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPSICharge.Name = "txtPSICharge"
        Me.txtPSICharge.Size = New System.Drawing.Size(200, 21)
        Me.txtPSICharge.TabIndex = 18
        '
        'Label20, txtSDAmount
        '
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "SD Amount"
        Me.Label20.AutoSize = True
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSDAmount.Name = "txtSDAmount"
        Me.txtSDAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtSDAmount.TabIndex = 19
        '
        'Label21, txtDFVAT
        '
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "DF VAT"
        Me.Label21.AutoSize = True
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDFVAT.Name = "txtDFVAT"
        Me.txtDFVAT.Size = New System.Drawing.Size(200, 21)
        Me.txtDFVAT.TabIndex = 20
        '
        'Label22, txtIDSCAmount
        '
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "IDSC Amount"
        Me.Label22.AutoSize = True
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtIDSCAmount.Name = "txtIDSCAmount"
        Me.txtIDSCAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtIDSCAmount.TabIndex = 21
        '
        'TableLayoutPanel2
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Total"
        Me.Label23.AutoSize = True
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.XpTextBox21.Name = "XpTextBox21"
        Me.XpTextBox21.Size = New System.Drawing.Size(120, 21)
        Me.XpTextBox22.Name = "XpTextBox22"
        Me.XpTextBox22.Size = New System.Drawing.Size(120, 21)
        Me.XpTextBox23.Name = "XpTextBox23"
        Me.XpTextBox23.Size = New System.Drawing.Size(120, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.XpTextBox21, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.XpTextBox22, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.XpTextBox23, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBankCommission, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtClosingMargin, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOpeningMargin, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPNTCost, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFCCAmount, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBankInterest, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOthersCost, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAssessableValue, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCustomDuty, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVATAmount, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAITAmount, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtJettyCost, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHandlingCost, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTransportationCost, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLCAmendmentCost, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCFLessCommission, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCFCommission, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMiscExpenses, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPSICharge, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSDAmount, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDFVAT, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIDSCAmount, 3, 10)
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmLCCostingDetails
        '
        Me.ClientSize = New System.Drawing.Size(700, 380)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Name = "frmLCCostingDetails"
        Me.Text = "LC Costing Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBankCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtClosingMargin As Landevel.UI.XpTextBox2
    Friend WithEvents txtOpeningMargin As Landevel.UI.XpTextBox2
    Friend WithEvents txtPNTCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtFCCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtBankInterest As Landevel.UI.XpTextBox2
    Friend WithEvents txtOthersCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtAssessableValue As Landevel.UI.XpTextBox2
    Friend WithEvents txtCustomDuty As Landevel.UI.XpTextBox2
    Friend WithEvents txtVATAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtAITAmount As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtJettyCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtHandlingCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtTransportationCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtLCAmendmentCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtCFLessCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtCFCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtMiscExpenses As Landevel.UI.XpTextBox2
    Friend WithEvents txtPSICharge As Landevel.UI.XpTextBox2
    Friend WithEvents txtSDAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtDFVAT As Landevel.UI.XpTextBox2
    Friend WithEvents txtIDSCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents XpTextBox21 As Landevel.UI.XpTextBox2
    Friend WithEvents XpTextBox22 As Landevel.UI.XpTextBox2
    Friend WithEvents XpTextBox23 As Landevel.UI.XpTextBox2
End Class
