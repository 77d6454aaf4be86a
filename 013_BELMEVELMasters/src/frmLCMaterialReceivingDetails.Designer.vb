Imports Landevel.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCMaterialReceivingDetails
    Inherits BaseDialog2

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGoodsReceivedQty = New Landevel.UI.XpTextBox2
        Me.dtGoodsReceivedDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.dtDocSendToPort = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.dtCurrencyFixingDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.txtCurrencyRate = New Landevel.UI.XpTextBox2
        Me.txtCommInvoiceQty = New Landevel.UI.XpTextBox2
        Me.txtCommInvoiceValue = New Landevel.UI.XpTextBox2
        Me.txtCustomInvoiceValue = New Landevel.UI.XpTextBox2
        Me.dtBillOfEntryDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.txtBillOfEntryNo = New Landevel.UI.XpTextBox2
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtInvCoverNoteNo = New Landevel.UI.XpTextBox2
        Me.dtClearingDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCFCompany = New Landevel.UI.XpTextBox2
        Me.txtInsuranceAmount = New Landevel.UI.XpTextBox2
        Me.txtBLAWBCNNo = New Landevel.UI.XpTextBox2
        Me.dtBLAWBCNDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.txtVesselName = New Landevel.UI.XpTextBox2
        Me.txtVoyageNo = New Landevel.UI.XpTextBox2
        Me.txtPortOfLoading = New Landevel.UI.XpTextBox2
        Me.txtCommercialInvNo = New Landevel.UI.XpTextBox2
        Me.dtCommercialInvDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbLocalCurrency = New Landevel.UI.XpLookUpComboBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGoodsReceivedQty)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtGoodsReceivedDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtDocSendToPort)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4)
        Me.TableLayoutPanel1.Controls.Add(Me.dtCurrencyFixingDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCurrencyRate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLocalCurrency)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCommInvoiceQty)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCommInvoiceValue)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCustomInvoiceValue)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10)
        Me.TableLayoutPanel1.Controls.Add(Me.dtBillOfEntryDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBillOfEntryNo)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12)
        Me.TableLayoutPanel1.Controls.Add(Me.dtClearingDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInvCoverNoteNo)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCFCompany)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInsuranceAmount)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBLAWBCNNo)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17)
        Me.TableLayoutPanel1.Controls.Add(Me.dtBLAWBCNDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVesselName)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVoyageNo)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPortOfLoading)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCommercialInvNo)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22)
        Me.TableLayoutPanel1.Controls.Add(Me.dtCommercialInvDate)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Labels and inputs
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Goods Received Qty"
        Me.Label1.AutoSize = True
        Me.txtGoodsReceivedQty.Name = "txtGoodsReceivedQty"
        Me.txtGoodsReceivedQty.Size = New System.Drawing.Size(200, 21)
        Me.dtGoodsReceivedDate.Name = "dtGoodsReceivedDate"
        Me.dtGoodsReceivedDate.Size = New System.Drawing.Size(200, 21)
        Me.dtDocSendToPort.Name = "dtDocSendToPort"
        Me.dtDocSendToPort.Size = New System.Drawing.Size(200, 21)
        Me.dtCurrencyFixingDate.Name = "dtCurrencyFixingDate"
        Me.dtCurrencyFixingDate.Size = New System.Drawing.Size(200, 21)
        Me.txtCurrencyRate.Name = "txtCurrencyRate"
        Me.txtCurrencyRate.Size = New System.Drawing.Size(200, 21)
        Me.txtCommInvoiceQty.Name = "txtCommInvoiceQty"
        Me.txtCommInvoiceQty.Size = New System.Drawing.Size(200, 21)
        Me.txtCommInvoiceValue.Name = "txtCommInvoiceValue"
        Me.txtCommInvoiceValue.Size = New System.Drawing.Size(200, 21)
        Me.txtCustomInvoiceValue.Name = "txtCustomInvoiceValue"
        Me.txtCustomInvoiceValue.Size = New System.Drawing.Size(200, 21)
        Me.dtBillOfEntryDate.Name = "dtBillOfEntryDate"
        Me.dtBillOfEntryDate.Size = New System.Drawing.Size(200, 21)
        Me.txtBillOfEntryNo.Name = "txtBillOfEntryNo"
        Me.txtBillOfEntryNo.Size = New System.Drawing.Size(200, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Inv. Cover Note No"
        Me.Label13.AutoSize = True
        Me.txtInvCoverNoteNo.Name = "txtInvCoverNoteNo"
        Me.txtInvCoverNoteNo.Size = New System.Drawing.Size(200, 21)
        Me.dtClearingDate.Name = "dtClearingDate"
        Me.dtClearingDate.Size = New System.Drawing.Size(200, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Goods Received Date"
        Me.Label2.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Doc Send To Port"
        Me.Label3.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Currency Fixing Date"
        Me.Label4.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Currency Rate"
        Me.Label5.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Local Currency"
        Me.Label6.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Comm. Invoice Qty"
        Me.Label7.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Comm. Invoice Value"
        Me.Label8.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Custom Invoice Value"
        Me.Label9.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Bill Of Entry Date"
        Me.Label10.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Bill Of Entry No"
        Me.Label11.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Clearing Date"
        Me.Label12.AutoSize = True
        Me.txtCFCompany.Name = "txtCFCompany"
        Me.txtCFCompany.Size = New System.Drawing.Size(200, 21)
        Me.txtInsuranceAmount.Name = "txtInsuranceAmount"
        Me.txtInsuranceAmount.Size = New System.Drawing.Size(200, 21)
        Me.txtBLAWBCNNo.Name = "txtBLAWBCNNo"
        Me.txtBLAWBCNNo.Size = New System.Drawing.Size(200, 21)
        Me.dtBLAWBCNDate.Name = "dtBLAWBCNDate"
        Me.dtBLAWBCNDate.Size = New System.Drawing.Size(200, 21)
        Me.txtVesselName.Name = "txtVesselName"
        Me.txtVesselName.Size = New System.Drawing.Size(200, 21)
        Me.txtVoyageNo.Name = "txtVoyageNo"
        Me.txtVoyageNo.Size = New System.Drawing.Size(200, 21)
        Me.txtPortOfLoading.Name = "txtPortOfLoading"
        Me.txtPortOfLoading.Size = New System.Drawing.Size(200, 21)
        Me.txtCommercialInvNo.Name = "txtCommercialInvNo"
        Me.txtCommercialInvNo.Size = New System.Drawing.Size(200, 21)
        Me.dtCommercialInvDate.Name = "dtCommercialInvDate"
        Me.dtCommercialInvDate.Size = New System.Drawing.Size(200, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "CF Company"
        Me.Label14.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Insurance Amount"
        Me.Label15.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "BL/AWB/CN No"
        Me.Label16.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "BL/AWB/CN Date"
        Me.Label17.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Vessel Name"
        Me.Label18.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Voyage No"
        Me.Label19.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Port Of Loading"
        Me.Label20.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Commercial Inv No"
        Me.Label21.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Commercial Inv Date"
        Me.Label22.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.cmbLocalCurrency.Name = "cmbLocalCurrency"
        Me.cmbLocalCurrency.Size = New System.Drawing.Size(200, 21)
        '
        'frmLCMaterialReceivingDetails
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(420, 620)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmLCMaterialReceivingDetails"
        Me.Text = "LC Material Receiving Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtGoodsReceivedQty As Landevel.UI.XpTextBox2
    Friend WithEvents dtGoodsReceivedDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtDocSendToPort As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtCurrencyFixingDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtCurrencyRate As Landevel.UI.XpTextBox2
    Friend WithEvents txtCommInvoiceQty As Landevel.UI.XpTextBox2
    Friend WithEvents txtCommInvoiceValue As Landevel.UI.XpTextBox2
    Friend WithEvents txtCustomInvoiceValue As Landevel.UI.XpTextBox2
    Friend WithEvents dtBillOfEntryDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtBillOfEntryNo As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtInvCoverNoteNo As Landevel.UI.XpTextBox2
    Friend WithEvents dtClearingDate As BELMEVEL.UI.Controls.TallyDateBlank2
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
    Friend WithEvents txtCFCompany As Landevel.UI.XpTextBox2
    Friend WithEvents txtInsuranceAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtBLAWBCNNo As Landevel.UI.XpTextBox2
    Friend WithEvents dtBLAWBCNDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtVesselName As Landevel.UI.XpTextBox2
    Friend WithEvents txtVoyageNo As Landevel.UI.XpTextBox2
    Friend WithEvents txtPortOfLoading As Landevel.UI.XpTextBox2
    Friend WithEvents txtCommercialInvNo As Landevel.UI.XpTextBox2
    Friend WithEvents dtCommercialInvDate As BELMEVEL.UI.Controls.TallyDateBlank2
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
End Class
