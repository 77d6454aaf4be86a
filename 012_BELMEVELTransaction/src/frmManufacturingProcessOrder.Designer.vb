<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManufacturingProcessOrder
    Inherits frmVoucherBase

#Region "Windows Form Designer generated code"
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Me.components IsNot Nothing Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_VoucherTypeName = New System.Windows.Forms.Label()
        Me.lblCancelled = New System.Windows.Forms.Label()
        Me.lblAuditted = New System.Windows.Forms.Label()
        Me.Textboxattach1 = New Landevel.UI.XpTextBoxFilter()
        Me.Textboxattach2 = New Landevel.UI.XpTextBoxFilter()
        Me.lbl_No = New System.Windows.Forms.Label()
        Me.txtVoucherNo = New Landevel.UI.XpTextBoxFilter()
        Me.lbl_ReferenceNo = New System.Windows.Forms.Label()
        Me.txt_ReferenceNo = New Landevel.UI.XpTextBoxFilter()
        Me.lbl_DayOfWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate()
        Me.lblOrderNumber = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.txtOrderNumber = New Landevel.UI.XpTextBoxFilter()
        Me.lblStockItemName = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.cboStockItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblItemDescription = New System.Windows.Forms.Label()
        Me.txtItemDescription = New Landevel.UI.XpTextBoxFilter()
        Me.lblQuantity = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.txtQuantity = New Landevel.UI.XpTextBoxFilter()
        Me.lblRoutingName = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.cboRoutingName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblMOStatus = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.cboMOStatus = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblBatchName = New System.Windows.Forms.Label()
        Me.txtBatchName = New Landevel.UI.XpTextBoxFilter()
        Me.lblExpiryDays = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.txtExpiryDays = New Landevel.UI.XpTextBoxFilter()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New Landevel.UI.XpComboBox()
        Me.lblOptional = New System.Windows.Forms.Label()
        Me.chkOptional = New Landevel.UI.XpCheckBox()
        Me.lblAttachments = New System.Windows.Forms.Label()
        Me.btnAttachments = New Landevel.UI.XpButton2()
        Me.lbl_Narration = New System.Windows.Forms.Label()
        Me.txt_Narration = New Landevel.UI.XpTextBoxFilter()
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        Me.lblCancelled.Name = "lblCancelled"
        Me.lblAuditted.Name = "lblAuditted"
        Me.Textboxattach1.Name = "Textboxattach1"
        Me.Textboxattach2.Name = "Textboxattach2"
        Me.lbl_No.Name = "lbl_No"
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.lbl_ReferenceNo.Name = "lbl_ReferenceNo"
        Me.txt_ReferenceNo.Name = "txt_ReferenceNo"
        Me.lbl_DayOfWeek.Name = "lbl_DayOfWeek"
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        Me.lblOrderNumber.Name = "lblOrderNumber"
        Me.txtOrderNumber.Name = "txtOrderNumber"
        Me.lblStockItemName.Name = "lblStockItemName"
        Me.cboStockItemName.Name = "cboStockItemName"
        Me.lblItemDescription.Name = "lblItemDescription"
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.lblQuantity.Name = "lblQuantity"
        Me.txtQuantity.Name = "txtQuantity"
        Me.lblRoutingName.Name = "lblRoutingName"
        Me.cboRoutingName.Name = "cboRoutingName"
        Me.lblMOStatus.Name = "lblMOStatus"
        Me.cboMOStatus.Name = "cboMOStatus"
        Me.lblBatchName.Name = "lblBatchName"
        Me.txtBatchName.Name = "txtBatchName"
        Me.lblExpiryDays.Name = "lblExpiryDays"
        Me.txtExpiryDays.Name = "txtExpiryDays"
        Me.lblProject.Name = "lblProject"
        Me.cboProject.Name = "cboProject"
        Me.lblOptional.Name = "lblOptional"
        Me.chkOptional.Name = "chkOptional"
        Me.lblAttachments.Name = "lblAttachments"
        Me.btnAttachments.Name = "btnAttachments"
        Me.lbl_Narration.Name = "lbl_Narration"
        Me.txt_Narration.Name = "txt_Narration"
        Me.SuspendLayout()
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.AutoScroll = True
        Me.lbl_VoucherTypeName.Text = "Manufacturing Order"
        Me.lbl_VoucherTypeName.AutoSize = True
        Me.lblCancelled.Text = "Cancelled"
        Me.lblAuditted.Text = "Audited"
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_VoucherTypeName)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCancelled)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAuditted)
        Me.TableLayoutPanel2.Controls.Add(New System.Windows.Forms.Label())
        Me.lbl_No.Text = "No."
        Me.lbl_No.AutoSize = True
        Me.lbl_No.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtVoucherNo.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_No)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVoucherNo)
        Me.lbl_ReferenceNo.Text = "Reference"
        Me.lbl_ReferenceNo.AutoSize = True
        Me.lbl_ReferenceNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txt_ReferenceNo.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_ReferenceNo)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_ReferenceNo)
        Me.lbl_DayOfWeek.Text = "Date"
        Me.lbl_DayOfWeek.AutoSize = True
        Me.lbl_DayOfWeek.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DTP_VoucherDate.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_DayOfWeek)
        Me.TableLayoutPanel2.Controls.Add(Me.DTP_VoucherDate)
        Me.lblOrderNumber.Text = "Order no."
        Me.lblOrderNumber.AutoSize = True
        Me.lblOrderNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtOrderNumber.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOrderNumber)
        Me.TableLayoutPanel2.Controls.Add(Me.txtOrderNumber)
        Me.lblStockItemName.Text = "Stock item"
        Me.lblStockItemName.AutoSize = True
        Me.lblStockItemName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboStockItemName.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblStockItemName)
        Me.TableLayoutPanel2.Controls.Add(Me.cboStockItemName)
        Me.lblItemDescription.Text = "Description"
        Me.lblItemDescription.AutoSize = True
        Me.lblItemDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtItemDescription.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblItemDescription)
        Me.TableLayoutPanel2.Controls.Add(Me.txtItemDescription)
        Me.lblQuantity.Text = "Quantity"
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtQuantity.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblQuantity)
        Me.TableLayoutPanel2.Controls.Add(Me.txtQuantity)
        Me.lblRoutingName.Text = "Routing"
        Me.lblRoutingName.AutoSize = True
        Me.lblRoutingName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboRoutingName.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRoutingName)
        Me.TableLayoutPanel2.Controls.Add(Me.cboRoutingName)
        Me.lblMOStatus.Text = "Status"
        Me.lblMOStatus.AutoSize = True
        Me.lblMOStatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboMOStatus.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMOStatus)
        Me.TableLayoutPanel2.Controls.Add(Me.cboMOStatus)
        Me.lblBatchName.Text = "Batch"
        Me.lblBatchName.AutoSize = True
        Me.lblBatchName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBatchName.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblBatchName)
        Me.TableLayoutPanel2.Controls.Add(Me.txtBatchName)
        Me.lblExpiryDays.Text = "Expiry days"
        Me.lblExpiryDays.AutoSize = True
        Me.lblExpiryDays.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtExpiryDays.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblExpiryDays)
        Me.TableLayoutPanel2.Controls.Add(Me.txtExpiryDays)
        Me.lblProject.Text = "Project"
        Me.lblProject.AutoSize = True
        Me.lblProject.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboProject.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblProject)
        Me.TableLayoutPanel2.Controls.Add(Me.cboProject)
        Me.lblOptional.Text = "Optional"
        Me.lblOptional.AutoSize = True
        Me.lblOptional.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TableLayoutPanel2.Controls.Add(Me.lblOptional)
        Me.TableLayoutPanel2.Controls.Add(Me.chkOptional)
        Me.lblAttachments.Text = ""
        Me.lblAttachments.AutoSize = True
        Me.lblAttachments.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TableLayoutPanel2.Controls.Add(Me.lblAttachments)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAttachments)
        Me.lbl_Narration.Text = "Narration"
        Me.lbl_Narration.AutoSize = True
        Me.lbl_Narration.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txt_Narration.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_Narration)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Narration)
        Me.btnAttachments.Text = "Attach"
        Me.TableLayoutPanel2.Controls.Add(Me.Textboxattach1)
        Me.TableLayoutPanel2.Controls.Add(Me.Textboxattach2)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Name = "frmManufacturingProcessOrder"
        Me.Text = "Manufacturing Order"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents txt_ReferenceNo As Landevel.UI.XpTextBoxFilter
    Public WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Public WithEvents txt_Narration As Landevel.UI.XpTextBoxFilter
    Public WithEvents lbl_Narration As System.Windows.Forms.Label
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents Frame1 As FlowLayoutBorderPanel
    Friend WithEvents AutoComplete1 As Syncfusion.Windows.Forms.Tools.AutoComplete
    Private WithEvents lbl_ReferenceNo As System.Windows.Forms.Label
    Private WithEvents lbl_DayOfWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_No As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents pnlTop As BorderPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents lblOptional As System.Windows.Forms.Label
    Friend WithEvents lblCancelled As System.Windows.Forms.Label
    Friend WithEvents lblAuditted As System.Windows.Forms.Label
    Friend WithEvents Textboxattach1 As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Textboxattach2 As Landevel.UI.XpTextBoxFilter
    Friend WithEvents FlowLayoutBorderPanel1 As FlowLayoutBorderPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblOrderNumber As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents txtBatchName As Landevel.UI.XpTextBoxFilter
    Public WithEvents txtItemDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblItemDescription As System.Windows.Forms.Label
    Private WithEvents txtExpiryDays As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblExpiryDays As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents lblBatchName As System.Windows.Forms.Label
    Friend WithEvents lblMOStatus As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboMOStatus As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblStockItemName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtQuantity As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblQuantity As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents lblRoutingName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboRoutingName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Public WithEvents cboProject As Landevel.UI.XpComboBox
    Friend WithEvents btnAttachments As Landevel.UI.XpButton2
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
    Private WithEvents txtOrderNumber As Landevel.UI.XpTextBoxFilter
#End Region

End Class
