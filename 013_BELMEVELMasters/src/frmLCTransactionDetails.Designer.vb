<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCTransactionDetails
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
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLCAmount = New Landevel.UI.XpTextBox2
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtETAFactoryDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtETAPortDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtETDDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTransShipment = New Landevel.UI.XpTextBox2
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtHSCode = New Landevel.UI.XpTextBox2
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPartShipment = New Landevel.UI.XpTextBox2
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTransportationMode = New Landevel.UI.XpTextBox2
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCountryOfOrigin = New Landevel.UI.XpTextBox2
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLCOpeningBranch = New Landevel.UI.XpTextBox2
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtModeOfPurchase = New Landevel.UI.XpTextBox2
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLCApplicantName = New Landevel.UI.XpTextBox2
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtInsuranceCompany = New Landevel.UI.XpTextBox2
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtAdvisingBranch = New Landevel.UI.XpTextBox2
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtAdvThroughBank = New Landevel.UI.XpTextBox2
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAdvThroughBranch = New Landevel.UI.XpTextBox2
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDraftDrawnAt = New Landevel.UI.XpTextBox2
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbLocalCurrency = New Landevel.UI.XpLookUpComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtLCExpiryDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtLastDateOfShipment = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtLCANumber = New Landevel.UI.XpTextBox2
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPortOfDestination = New Landevel.UI.XpTextBox2
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbLCOpeningBank = New Landevel.UI.XpLookUpComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAdvisingBank = New Landevel.UI.XpTextBox2
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1, txtLCAmount
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "LC Amount"
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLCAmount.Name = "txtLCAmount"
        Me.txtLCAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtLCAmount.TabIndex = 0
        '
        'Label2, dtETAFactoryDate
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "ETA Factory Date"
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtETAFactoryDate.Name = "dtETAFactoryDate"
        Me.dtETAFactoryDate.Size = New System.Drawing.Size(200, 21)
        Me.dtETAFactoryDate.TabIndex = 1
        '
        'Label3, dtETAPortDate
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "ETA Port Date"
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtETAPortDate.Name = "dtETAPortDate"
        Me.dtETAPortDate.Size = New System.Drawing.Size(200, 21)
        Me.dtETAPortDate.TabIndex = 2
        '
        'Label4, dtETDDate
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "ETD Date"
        Me.Label4.AutoSize = True
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtETDDate.Name = "dtETDDate"
        Me.dtETDDate.Size = New System.Drawing.Size(200, 21)
        Me.dtETDDate.TabIndex = 3
        '
        'Label5, txtTransShipment
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Trans Shipment"
        Me.Label5.AutoSize = True
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTransShipment.Name = "txtTransShipment"
        Me.txtTransShipment.Size = New System.Drawing.Size(200, 21)
        Me.txtTransShipment.TabIndex = 4
        '
        'Label6, txtHSCode
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "HS Code"
        Me.Label6.AutoSize = True
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHSCode.Name = "txtHSCode"
        Me.txtHSCode.Size = New System.Drawing.Size(200, 21)
        Me.txtHSCode.TabIndex = 5
        '
        'Label7, txtPartShipment
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Part Shipment"
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPartShipment.Name = "txtPartShipment"
        Me.txtPartShipment.Size = New System.Drawing.Size(200, 21)
        Me.txtPartShipment.TabIndex = 6
        '
        'Label8, txtTransportationMode
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Transportation Mode"
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTransportationMode.Name = "txtTransportationMode"
        Me.txtTransportationMode.Size = New System.Drawing.Size(200, 21)
        Me.txtTransportationMode.TabIndex = 7
        '
        'Label9, txtCountryOfOrigin
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Country Of Origin"
        Me.Label9.AutoSize = True
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCountryOfOrigin.Name = "txtCountryOfOrigin"
        Me.txtCountryOfOrigin.Size = New System.Drawing.Size(200, 21)
        Me.txtCountryOfOrigin.TabIndex = 8
        '
        'Label10, txtLCOpeningBranch
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "LC Opening Branch"
        Me.Label10.AutoSize = True
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLCOpeningBranch.Name = "txtLCOpeningBranch"
        Me.txtLCOpeningBranch.Size = New System.Drawing.Size(200, 21)
        Me.txtLCOpeningBranch.TabIndex = 9
        '
        'Label11, txtModeOfPurchase
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Mode Of Purchase"
        Me.Label11.AutoSize = True
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtModeOfPurchase.Name = "txtModeOfPurchase"
        Me.txtModeOfPurchase.Size = New System.Drawing.Size(200, 21)
        Me.txtModeOfPurchase.TabIndex = 10
        '
        'Label12, txtLCApplicantName
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "LC Applicant Name"
        Me.Label12.AutoSize = True
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLCApplicantName.Name = "txtLCApplicantName"
        Me.txtLCApplicantName.Size = New System.Drawing.Size(200, 21)
        Me.txtLCApplicantName.TabIndex = 11
        '
        'Label13, txtInsuranceCompany
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Insurance Company"
        Me.Label13.AutoSize = True
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtInsuranceCompany.Name = "txtInsuranceCompany"
        Me.txtInsuranceCompany.Size = New System.Drawing.Size(200, 21)
        Me.txtInsuranceCompany.TabIndex = 12
        '
        'Label14, txtAdvisingBranch
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Advising Branch"
        Me.Label14.AutoSize = True
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAdvisingBranch.Name = "txtAdvisingBranch"
        Me.txtAdvisingBranch.Size = New System.Drawing.Size(200, 21)
        Me.txtAdvisingBranch.TabIndex = 13
        '
        'Label15, txtAdvThroughBank
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Advising Through Bank"
        Me.Label15.AutoSize = True
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAdvThroughBank.Name = "txtAdvThroughBank"
        Me.txtAdvThroughBank.Size = New System.Drawing.Size(200, 21)
        Me.txtAdvThroughBank.TabIndex = 14
        '
        'Label16, txtAdvThroughBranch
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Advising Through Branch"
        Me.Label16.AutoSize = True
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAdvThroughBranch.Name = "txtAdvThroughBranch"
        Me.txtAdvThroughBranch.Size = New System.Drawing.Size(200, 21)
        Me.txtAdvThroughBranch.TabIndex = 15
        '
        'Label17, txtDraftDrawnAt
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Draft Drawn At"
        Me.Label17.AutoSize = True
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDraftDrawnAt.Name = "txtDraftDrawnAt"
        Me.txtDraftDrawnAt.Size = New System.Drawing.Size(200, 21)
        Me.txtDraftDrawnAt.TabIndex = 16
        '
        'Label18, cmbLocalCurrency
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Currency"
        Me.Label18.AutoSize = True
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbLocalCurrency.Name = "cmbLocalCurrency"
        Me.cmbLocalCurrency.Size = New System.Drawing.Size(200, 21)
        Me.cmbLocalCurrency.TabIndex = 17
        '
        'Label19, dtLCExpiryDate
        '
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "LC Expiry Date"
        Me.Label19.AutoSize = True
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtLCExpiryDate.Name = "dtLCExpiryDate"
        Me.dtLCExpiryDate.Size = New System.Drawing.Size(200, 21)
        Me.dtLCExpiryDate.TabIndex = 18
        '
        'Label20, dtLastDateOfShipment
        '
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Last Date Of Shipment"
        Me.Label20.AutoSize = True
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtLastDateOfShipment.Name = "dtLastDateOfShipment"
        Me.dtLastDateOfShipment.Size = New System.Drawing.Size(200, 21)
        Me.dtLastDateOfShipment.TabIndex = 19
        '
        'Label21, txtLCANumber
        '
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "LCA Number"
        Me.Label21.AutoSize = True
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLCANumber.Name = "txtLCANumber"
        Me.txtLCANumber.Size = New System.Drawing.Size(200, 21)
        Me.txtLCANumber.TabIndex = 20
        '
        'Label22, txtPortOfDestination
        '
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Port Of Destination"
        Me.Label22.AutoSize = True
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPortOfDestination.Name = "txtPortOfDestination"
        Me.txtPortOfDestination.Size = New System.Drawing.Size(200, 21)
        Me.txtPortOfDestination.TabIndex = 21
        '
        'Label23, cmbLCOpeningBank
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "LC Opening Bank"
        Me.Label23.AutoSize = True
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbLCOpeningBank.Name = "cmbLCOpeningBank"
        Me.cmbLCOpeningBank.Size = New System.Drawing.Size(200, 21)
        Me.cmbLCOpeningBank.TabIndex = 22
        '
        'Label24, txtAdvisingBank
        '
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Advising Bank"
        Me.Label24.AutoSize = True
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAdvisingBank.Name = "txtAdvisingBank"
        Me.txtAdvisingBank.Size = New System.Drawing.Size(200, 21)
        Me.txtAdvisingBank.TabIndex = 23
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.RowCount = 14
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "LC TRANSACTION DETAILS"
        Me.Label25.AutoSize = True
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label25, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLCAmount, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtETAFactoryDate, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtETAPortDate, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtETDDate, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTransShipment, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHSCode, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPartShipment, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTransportationMode, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCountryOfOrigin, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLCOpeningBranch, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtModeOfPurchase, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLCApplicantName, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInsuranceCompany, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAdvisingBranch, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAdvThroughBank, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAdvThroughBranch, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDraftDrawnAt, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLocalCurrency, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.dtLCExpiryDate, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.dtLastDateOfShipment, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLCANumber, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPortOfDestination, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLCOpeningBank, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAdvisingBank, 3, 12)
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmLCTransactionDetails
        '
        Me.ClientSize = New System.Drawing.Size(780, 380)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmLCTransactionDetails"
        Me.Text = "LC Transaction Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents dtETAFactoryDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtETAPortDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtETDDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtTransShipment As Landevel.UI.XpTextBox2
    Friend WithEvents txtHSCode As Landevel.UI.XpTextBox2
    Friend WithEvents txtPartShipment As Landevel.UI.XpTextBox2
    Friend WithEvents txtTransportationMode As Landevel.UI.XpTextBox2
    Friend WithEvents txtCountryOfOrigin As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtLCOpeningBranch As Landevel.UI.XpTextBox2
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
    Friend WithEvents txtModeOfPurchase As Landevel.UI.XpTextBox2
    Friend WithEvents txtLCApplicantName As Landevel.UI.XpTextBox2
    Friend WithEvents txtInsuranceCompany As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvisingBranch As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvThroughBank As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvThroughBranch As Landevel.UI.XpTextBox2
    Friend WithEvents txtDraftDrawnAt As Landevel.UI.XpTextBox2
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
    Friend WithEvents cmbLocalCurrency As Landevel.UI.XpLookUpComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dtLCExpiryDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtLastDateOfShipment As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtLCANumber As Landevel.UI.XpTextBox2
    Friend WithEvents txtPortOfDestination As Landevel.UI.XpTextBox2
    Friend WithEvents cmbLCOpeningBank As Landevel.UI.XpLookUpComboBox
    Friend WithEvents txtAdvisingBank As Landevel.UI.XpTextBox2

End Class
