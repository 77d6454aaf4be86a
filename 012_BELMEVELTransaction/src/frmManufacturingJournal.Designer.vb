Imports Landevel.UI

Partial Class frmManufacturingJournal
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Private WithEvents pnlExpiryDays As System.Windows.Forms.Panel
    Private WithEvents pnlBatchName As System.Windows.Forms.Panel
    Private WithEvents pnlGodown As System.Windows.Forms.Panel
    Private WithEvents txt_ReferenceNo As xpTextBoxFilter
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents grd1 As GridExtensions.DataEntryGrid
    Private WithEvents grd2 As GridExtensions.DataEntryGrid
    Private WithEvents grd3 As GridExtensions.DataEntryGrid
    Private WithEvents GridLayout1 As Syncfusion.Windows.Forms.Tools.GridLayout
    Private WithEvents lbl_Expiry As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_MfdOn As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_BatchName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_Godown As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_ProductName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Private WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Private WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Private WithEvents chkOptional As xpCheckBox
    Private WithEvents chkPostDated As xpCheckBox
    Private WithEvents pnlEffectiveDate As System.Windows.Forms.Panel
    Private WithEvents DTP_Effectivedate As UI.Controls.TallyDate
    Private WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Private WithEvents DTP_VoucherDate As UI.Controls.TallyDate
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_ReferenceNo As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents Frame1 As BorderPanel
    Private WithEvents txt_Expiry As xpTextBoxFilter
    Private WithEvents Panel4 As System.Windows.Forms.Panel
    Private WithEvents Panel5 As System.Windows.Forms.Panel
    Private WithEvents pnlMfdOn As System.Windows.Forms.Panel
    Private WithEvents cboBatchList As xpComboBox
    Private WithEvents cboGodownList As xpComboBox
    Private WithEvents cboProductList As xpComboBox
    Private WithEvents DTP_MfdOn As UI.Controls.TallyDate
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents FlowLayout1 As Syncfusion.Windows.Forms.Tools.FlowLayout
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents txtVoucherNo As xpTextBoxFilter
    Private WithEvents lbl_No As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblNoOfQuantity As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents lblQuantityAvailable As System.Windows.Forms.Label
    Private WithEvents lblQtyOnSalesOrder As System.Windows.Forms.Label
    Private WithEvents lblQtyInHand As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents cboProjectC As xpComboBox
    Private WithEvents lblProjectC As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents cboProjectM As xpComboBox
    Private WithEvents lblProjectM As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_Qty As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents txt_Qty As xpTextBoxFilter
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lbl_EffectiveDate As Syncfusion.Windows.Forms.Tools.AutoLabel

    ''' <summary>
    ''' The header (number, date, reference), the product made (item, godown, batch, quantity) and
    ''' the grid of the components consumed (grd1); grd2 and grd3 (tax ledgers, narration) stay
    ''' empty and hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Frame1 = New BorderPanel With {.Name = "Frame1", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 64}
        Me.lbl_No = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_No", .Text = "No.", .Location = New System.Drawing.Point(4, 8)}
        Me.txtVoucherNo = New xpTextBoxFilter With {.Name = "txtVoucherNo", .Location = New System.Drawing.Point(40, 4), .Size = New System.Drawing.Size(90, 21)}
        Me.DTP_VoucherDate = New UI.Controls.TallyDate With {.Name = "DTP_VoucherDate", .Location = New System.Drawing.Point(140, 4), .Size = New System.Drawing.Size(100, 21)}
        Me.lbl_ReferenceNo = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_ReferenceNo", .Text = "Ref.", .Location = New System.Drawing.Point(250, 8)}
        Me.txt_ReferenceNo = New xpTextBoxFilter With {.Name = "txt_ReferenceNo", .Location = New System.Drawing.Point(290, 4), .Size = New System.Drawing.Size(120, 21)}
        Me.lbl_ProductName = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_ProductName", .Text = "Product", .Location = New System.Drawing.Point(4, 38)}
        Me.cboProductList = New xpComboBox With {.Name = "cboProductList", .Location = New System.Drawing.Point(60, 34), .Size = New System.Drawing.Size(150, 21)}
        Me.lbl_Godown = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_Godown", .Text = "Godown", .Location = New System.Drawing.Point(216, 38)}
        Me.cboGodownList = New xpComboBox With {.Name = "cboGodownList", .Location = New System.Drawing.Point(270, 34), .Size = New System.Drawing.Size(120, 21)}
        Me.lbl_BatchName = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_BatchName", .Text = "Batch", .Location = New System.Drawing.Point(396, 38)}
        Me.cboBatchList = New xpComboBox With {.Name = "cboBatchList", .Location = New System.Drawing.Point(436, 34), .Size = New System.Drawing.Size(100, 21)}
        Me.lbl_Qty = New Syncfusion.Windows.Forms.Tools.AutoLabel With {.AutoSize = True, .Name = "lbl_Qty", .Text = "Quantity", .Location = New System.Drawing.Point(542, 38)}
        Me.txt_Qty = New xpTextBoxFilter With {.Name = "txt_Qty", .Location = New System.Drawing.Point(600, 34), .Size = New System.Drawing.Size(70, 21)}
        Me.lblNoOfQuantity = New System.Windows.Forms.Label With {.Name = "lblNoOfQuantity", .Location = New System.Drawing.Point(680, 38), .AutoSize = True}
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_No, Me.txtVoucherNo, Me.DTP_VoucherDate, Me.lbl_ReferenceNo, Me.txt_ReferenceNo, Me.lbl_ProductName, Me.cboProductList, Me.lbl_Godown, Me.cboGodownList, Me.lbl_BatchName, Me.cboBatchList, Me.lbl_Qty, Me.txt_Qty, Me.lblNoOfQuantity})
        Me.grd1 = New GridExtensions.DataEntryGrid With {.Name = "grd1", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.grd2 = New GridExtensions.DataEntryGrid With {.Name = "grd2", .Visible = False}
        Me.grd3 = New GridExtensions.DataEntryGrid With {.Name = "grd3", .Visible = False}
        Me.Controls.Add(Me.grd1)
        Me.Controls.Add(Me.Frame1)
        Me.Name = "frmManufacturingJournal"
        Me.Text = "Manufacturing Journal"
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub
#End Region
End Class
