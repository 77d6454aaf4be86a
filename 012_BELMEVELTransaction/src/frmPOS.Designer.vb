<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOS
    Inherits BELMEVEL.Transaction.frmVoucherBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents txtInvoiceNo As Landevel.UI.XpTextBox
    Public WithEvents cbo_Godown As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_VoucherClass As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_Ledger As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_VatTaxClass As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents dtp_VoucherDate As BELMEVEL.UI.Controls.TallyDate

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtInvoiceNo = New Landevel.UI.XpTextBox() With {.Name = "txtInvoiceNo", .Location = New System.Drawing.Point(49, 2), .Size = New System.Drawing.Size(60, 21)}
        Me.dtp_VoucherDate = New BELMEVEL.UI.Controls.TallyDate() With {.Name = "dtp_VoucherDate", .Location = New System.Drawing.Point(145, 2), .Size = New System.Drawing.Size(100, 21)}
        Me.cbo_Godown = New BELMEVEL.UI.Controls.AutoCompleteCombo() With {.Name = "cbo_Godown", .Location = New System.Drawing.Point(50, 0), .Size = New System.Drawing.Size(140, 21)}
        Me.cbo_Ledger = New BELMEVEL.UI.Controls.AutoCompleteCombo() With {.Name = "cbo_Ledger", .Location = New System.Drawing.Point(245, 0), .Size = New System.Drawing.Size(145, 21)}
        Me.cbo_VoucherClass = New BELMEVEL.UI.Controls.AutoCompleteCombo() With {.Name = "cbo_VoucherClass", .Location = New System.Drawing.Point(430, 0), .Size = New System.Drawing.Size(200, 21), .Visible = False}
        Me.cbo_VatTaxClass = New BELMEVEL.UI.Controls.AutoCompleteCombo() With {.Name = "cbo_VatTaxClass", .Location = New System.Drawing.Point(670, 0), .Size = New System.Drawing.Size(150, 21)}
        Me.lblVchName = New System.Windows.Forms.Label()
        Me.lbl_VoucherClass = New System.Windows.Forms.Label()
        Me.lbl_Godown = New System.Windows.Forms.Label()
        Me.lbl_VatTaxClass = New System.Windows.Forms.Label()
        Me.lbl_SalesLedger = New System.Windows.Forms.Label()
        Me.lbl_Day = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lbl_Date = New System.Windows.Forms.Label()
        Me.pnlQuickAccessButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonReturn = New DORLEVIA.POSButton()
        Me.ButtonTender = New DORLEVIA.POSButton()
        Me.ButtonItems = New DORLEVIA.POSButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonPurchaseHistory = New DORLEVIA.POSButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBillingAddress = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.ButtonShippingAddress = New DORLEVIA.POSButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblTendered = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblShippingAddress = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlQuickAccessButtons.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(828, 1)
        Me.Panel1.TabIndex = 4
        '
        'lblVchName
        '
        Me.lblVchName.AutoSize = True
        Me.lblVchName.Location = New System.Drawing.Point(385, 11)
        Me.lblVchName.Name = "lblVchName"
        Me.lblVchName.Size = New System.Drawing.Size(36, 13)
        Me.lblVchName.TabIndex = 5
        Me.lblVchName.Text = "lblVch"
        '
        'lbl_VoucherClass
        '
        Me.lbl_VoucherClass.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_VoucherClass.AutoSize = True
        Me.lbl_VoucherClass.Location = New System.Drawing.Point(395, 4)
        Me.lbl_VoucherClass.Name = "lbl_VoucherClass"
        Me.lbl_VoucherClass.Size = New System.Drawing.Size(26, 13)
        Me.lbl_VoucherClass.TabIndex = 1
        Me.lbl_VoucherClass.Text = "Class"
        Me.lbl_VoucherClass.Visible = False
        '
        'lbl_Godown
        '
        Me.lbl_Godown.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_Godown.AutoSize = True
        Me.lbl_Godown.Location = New System.Drawing.Point(3, 4)
        Me.lbl_Godown.Name = "lbl_Godown"
        Me.lbl_Godown.Size = New System.Drawing.Size(44, 13)
        Me.lbl_Godown.TabIndex = 0
        Me.lbl_Godown.Text = "Godown"
        '
        'lbl_VatTaxClass
        '
        Me.lbl_VatTaxClass.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_VatTaxClass.AutoSize = True
        Me.lbl_VatTaxClass.Location = New System.Drawing.Point(641, 4)
        Me.lbl_VatTaxClass.Name = "lbl_VatTaxClass"
        Me.lbl_VatTaxClass.Size = New System.Drawing.Size(26, 13)
        Me.lbl_VatTaxClass.TabIndex = 0
        Me.lbl_VatTaxClass.Text = "Tax"
        '
        'lbl_SalesLedger
        '
        Me.lbl_SalesLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_SalesLedger.AutoSize = True
        Me.lbl_SalesLedger.Location = New System.Drawing.Point(196, 4)
        Me.lbl_SalesLedger.Name = "lbl_SalesLedger"
        Me.lbl_SalesLedger.Size = New System.Drawing.Size(45, 13)
        Me.lbl_SalesLedger.TabIndex = 0
        Me.lbl_SalesLedger.Text = "Sundry"
        '
        'lbl_Day
        '
        Me.lbl_Day.Location = New System.Drawing.Point(8, -112)
        Me.lbl_Day.Name = "lbl_Day"
        Me.lbl_Day.Size = New System.Drawing.Size(47, 18)
        Me.lbl_Day.TabIndex = 3
        Me.lbl_Day.Text = "DDD"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlTop, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlQuickAccessButtons, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblShippingAddress, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(828, 333)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lbl_VoucherClass)
        Me.Panel2.Controls.Add(Me.lbl_Day)
        Me.Panel2.Controls.Add(Me.lbl_Godown)
        Me.Panel2.Controls.Add(Me.lbl_VatTaxClass)
        Me.Panel2.Controls.Add(Me.lbl_SalesLedger)
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbo_Godown, Me.cbo_Ledger, Me.cbo_VoucherClass, Me.cbo_VatTaxClass})
        Me.Panel2.Location = New System.Drawing.Point(0, 28)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(828, 21)
        Me.Panel2.TabIndex = 10
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.ComboBox1)
        Me.pnlTop.Controls.Add(Me.lbl_Date)
        Me.pnlTop.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtInvoiceNo, Me.dtp_VoucherDate})
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(828, 27)
        Me.pnlTop.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Voucher"
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Location = New System.Drawing.Point(353, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(225, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'lbl_Date
        '
        Me.lbl_Date.AutoSize = True
        Me.lbl_Date.Location = New System.Drawing.Point(113, 4)
        Me.lbl_Date.Name = "lbl_Date"
        Me.lbl_Date.Size = New System.Drawing.Size(30, 13)
        Me.lbl_Date.TabIndex = 0
        Me.lbl_Date.Text = "Date"
        '
        'pnlQuickAccessButtons
        '
        Me.pnlQuickAccessButtons.Controls.Add(Me.ButtonReturn)
        Me.pnlQuickAccessButtons.Controls.Add(Me.ButtonTender)
        Me.pnlQuickAccessButtons.Controls.Add(Me.ButtonItems)
        Me.pnlQuickAccessButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlQuickAccessButtons.Location = New System.Drawing.Point(0, 166)
        Me.pnlQuickAccessButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlQuickAccessButtons.Name = "pnlQuickAccessButtons"
        Me.pnlQuickAccessButtons.Size = New System.Drawing.Size(828, 83)
        Me.pnlQuickAccessButtons.TabIndex = 13
        '
        'ButtonReturn
        '
        Me.ButtonReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReturn.Location = New System.Drawing.Point(0, 62)
        Me.ButtonReturn.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonReturn.Name = "ButtonReturn"
        Me.ButtonReturn.Size = New System.Drawing.Size(179, 49)
        Me.ButtonReturn.TabIndex = 0
        Me.ButtonReturn.Text = "Return"
        '
        'ButtonTender
        '
        Me.ButtonTender.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTender.Location = New System.Drawing.Point(179, 62)
        Me.ButtonTender.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonTender.Name = "ButtonTender"
        Me.ButtonTender.Size = New System.Drawing.Size(180, 49)
        Me.ButtonTender.TabIndex = 1
        Me.ButtonTender.Text = "Tender"
        '
        'ButtonItems
        '
        Me.ButtonItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItems.Location = New System.Drawing.Point(359, 62)
        Me.ButtonItems.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonItems.Name = "ButtonItems"
        Me.ButtonItems.Size = New System.Drawing.Size(187, 49)
        Me.ButtonItems.TabIndex = 2
        Me.ButtonItems.Text = "Items"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ButtonPurchaseHistory)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 249)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(828, 42)
        Me.Panel3.TabIndex = 14
        '
        'ButtonPurchaseHistory
        '
        Me.ButtonPurchaseHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPurchaseHistory.Location = New System.Drawing.Point(0, 0)
        Me.ButtonPurchaseHistory.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonPurchaseHistory.Name = "ButtonPurchaseHistory"
        Me.ButtonPurchaseHistory.Size = New System.Drawing.Size(179, 42)
        Me.ButtonPurchaseHistory.TabIndex = 0
        Me.ButtonPurchaseHistory.Text = "Purchase History"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.lblBillingAddress, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCustomerName, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(179, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(649, 42)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'lblBillingAddress
        '
        Me.lblBillingAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBillingAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBillingAddress.Location = New System.Drawing.Point(60, 0)
        Me.lblBillingAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBillingAddress.Name = "lblBillingAddress"
        Me.lblBillingAddress.Size = New System.Drawing.Size(248, 42)
        Me.lblBillingAddress.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 42)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Billing Address"
        '
        'lblCustomerName
        '
        Me.lblCustomerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCustomerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCustomerName.Location = New System.Drawing.Point(308, 0)
        Me.lblCustomerName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(341, 42)
        Me.lblCustomerName.TabIndex = 4
        '
        'ButtonShippingAddress
        '
        Me.ButtonShippingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShippingAddress.Location = New System.Drawing.Point(0, 371)
        Me.ButtonShippingAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonShippingAddress.Name = "ButtonShippingAddress"
        Me.ButtonShippingAddress.Size = New System.Drawing.Size(179, 42)
        Me.ButtonShippingAddress.TabIndex = 20
        Me.ButtonShippingAddress.Text = "Shipping Address"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(185, 63)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 43)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "SubTotal"
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(185, 231)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 42)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Balance"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(185, 105)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 42)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Tax"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(185, 147)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 42)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Total"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(185, 189)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 42)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Tendered"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSubTotal.Location = New System.Drawing.Point(264, 63)
        Me.lblSubTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(90, 43)
        Me.lblSubTotal.TabIndex = 9
        Me.lblSubTotal.Text = "0.0"
        '
        'lblTax
        '
        Me.lblTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTax.Location = New System.Drawing.Point(264, 105)
        Me.lblTax.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(90, 42)
        Me.lblTax.TabIndex = 9
        Me.lblTax.Text = "0.0"
        '
        'lblTotal
        '
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Location = New System.Drawing.Point(264, 147)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(90, 42)
        Me.lblTotal.TabIndex = 9
        Me.lblTotal.Text = "0.0"
        '
        'lblTendered
        '
        Me.lblTendered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTendered.Location = New System.Drawing.Point(264, 189)
        Me.lblTendered.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTendered.Name = "lblTendered"
        Me.lblTendered.Size = New System.Drawing.Size(90, 42)
        Me.lblTendered.TabIndex = 9
        Me.lblTendered.Text = "0.0"
        '
        'lblBalance
        '
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalance.Location = New System.Drawing.Point(264, 231)
        Me.lblBalance.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(90, 42)
        Me.lblBalance.TabIndex = 9
        Me.lblBalance.Text = "0.0"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSubTotal, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblBalance, 2, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotal, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTax, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTendered, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonShippingAddress, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(354, 273)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'lblShippingAddress
        '
        Me.lblShippingAddress.BackColor = System.Drawing.Color.White
        Me.lblShippingAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShippingAddress.Location = New System.Drawing.Point(0, 291)
        Me.lblShippingAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.lblShippingAddress.Name = "lblShippingAddress"
        Me.lblShippingAddress.Size = New System.Drawing.Size(828, 42)
        Me.lblShippingAddress.TabIndex = 16
        Me.lblShippingAddress.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmPOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 334)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Name = "frmPOS"
        Me.Tag = "frmPOS"
        Me.Text = "frmPOS"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel3, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlQuickAccessButtons.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVchName As System.Windows.Forms.Label
    Friend WithEvents lbl_VoucherClass As System.Windows.Forms.Label
    Friend WithEvents lbl_Godown As System.Windows.Forms.Label
    Friend WithEvents lbl_VatTaxClass As System.Windows.Forms.Label
    Friend WithEvents lbl_SalesLedger As System.Windows.Forms.Label
    Friend WithEvents lbl_Day As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Dim WithEvents grd As GridExtensions.DataEntryGrid
    Dim WithEvents grd1 As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents pnlQuickAccessButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonReturn As DORLEVIA.POSButton
    Friend WithEvents ButtonTender As DORLEVIA.POSButton
    Friend WithEvents ButtonItems As DORLEVIA.POSButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ButtonPurchaseHistory As DORLEVIA.POSButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBillingAddress As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents ButtonShippingAddress As DORLEVIA.POSButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTendered As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblShippingAddress As System.Windows.Forms.Label
End Class
