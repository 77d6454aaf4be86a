<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCIndentInformation
    Inherits BaseDialog2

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.txtTotalIndentQty = New Landevel.UI.XpTextBox2
        Me.txtNameOfMaterials = New Landevel.UI.XpTextBox2
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtProformaInvoiceNo = New Landevel.UI.XpTextBox2
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtIndentorName = New Landevel.UI.XpTextBox2
        Me.txtTotalIndentValue = New Landevel.UI.XpTextBox2
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtSupplierName = New Landevel.UI.XpTextBox2
        Me.dtLCOpeningDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.dtProformaInvoiceDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotalQuantity = New System.Windows.Forms.Label
        Me.lblTotalValue = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbCurrency = New Landevel.UI.XpLookUpComboBox
        Me.lblHeading = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtTotalIndentQty, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNameOfMaterials, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProformaInvoiceNo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIndentorName, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTotalIndentValue, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSupplierName, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.dtLCOpeningDate, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtProformaInvoiceDate, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalQuantity, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalValue, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCurrency, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 35)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(900, 216)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'txtTotalIndentQty
        '
        Me.txtTotalIndentQty.Enabled = False
        Me.txtTotalIndentQty.Location = New System.Drawing.Point(246, 120)
        Me.txtTotalIndentQty.Name = "txtTotalIndentQty"
        Me.txtTotalIndentQty.Size = New System.Drawing.Size(137, 20)
        Me.txtTotalIndentQty.TabIndex = 98
        '
        'txtNameOfMaterials
        '
        Me.txtNameOfMaterials.Location = New System.Drawing.Point(246, 3)
        Me.txtNameOfMaterials.Name = "txtNameOfMaterials"
        Me.txtNameOfMaterials.Size = New System.Drawing.Size(300, 20)
        Me.txtNameOfMaterials.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(21, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(219, 17)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "#Name Of Commodity (Material):"
        '
        'txtProformaInvoiceNo
        '
        Me.txtProformaInvoiceNo.Location = New System.Drawing.Point(557, 3)
        Me.txtProformaInvoiceNo.Name = "txtProformaInvoiceNo"
        Me.txtProformaInvoiceNo.Size = New System.Drawing.Size(54, 20)
        Me.txtProformaInvoiceNo.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(21, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 17)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Proforma Invoice No:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(323, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(228, 17)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "Proforma Invoice Date:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(21, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 17)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "#LC Opening Date:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(323, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(228, 17)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "#Indentors Name:"
        '
        'txtIndentorName
        '
        Me.txtIndentorName.Location = New System.Drawing.Point(557, 72)
        Me.txtIndentorName.Name = "txtIndentorName"
        Me.txtIndentorName.Size = New System.Drawing.Size(300, 20)
        Me.txtIndentorName.TabIndex = 2
        '
        'txtTotalIndentValue
        '
        Me.txtTotalIndentValue.Enabled = False
        Me.txtTotalIndentValue.Location = New System.Drawing.Point(557, 120)
        Me.txtTotalIndentValue.Name = "txtTotalIndentValue"
        Me.txtTotalIndentValue.Size = New System.Drawing.Size(137, 20)
        Me.txtTotalIndentValue.TabIndex = 99
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(21, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(219, 17)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Supplier Name:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(323, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 17)
        Me.Label15.TabIndex = 81
        Me.Label15.Text = "#Indentors Name:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(21, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 17)
        Me.Label16.TabIndex = 82
        Me.Label16.Text = "Supplier Name:"
        '
        'txtSupplierName
        '
        Me.txtSupplierName.Location = New System.Drawing.Point(246, 72)
        Me.txtSupplierName.Name = "txtSupplierName"
        Me.txtSupplierName.Size = New System.Drawing.Size(300, 20)
        Me.txtSupplierName.TabIndex = 1
        '
        'dtLCOpeningDate
        '
        Me.dtLCOpeningDate.Location = New System.Drawing.Point(246, 49)
        Me.dtLCOpeningDate.Name = "dtLCOpeningDate"
        Me.dtLCOpeningDate.Size = New System.Drawing.Size(112, 19)
        Me.dtLCOpeningDate.TabIndex = 3
        '
        'dtProformaInvoiceDate
        '
        Me.dtProformaInvoiceDate.Location = New System.Drawing.Point(557, 26)
        Me.dtProformaInvoiceDate.Name = "dtProformaInvoiceDate"
        Me.dtProformaInvoiceDate.Size = New System.Drawing.Size(112, 19)
        Me.dtProformaInvoiceDate.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(21, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(219, 17)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "Total Quantity:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(219, 17)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Total Indent Qty:"
        '
        'lblTotalQuantity
        '
        Me.lblTotalQuantity.Location = New System.Drawing.Point(557, 93)
        Me.lblTotalQuantity.Name = "lblTotalQuantity"
        Me.lblTotalQuantity.Size = New System.Drawing.Size(81, 17)
        Me.lblTotalQuantity.TabIndex = 86
        '
        'lblTotalValue
        '
        Me.lblTotalValue.Location = New System.Drawing.Point(246, 93)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.Size(81, 17)
        Me.lblTotalValue.TabIndex = 87
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(323, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(228, 17)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "Currency:"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.DBNotNullValue = Nothing
        Me.cmbCurrency.Location = New System.Drawing.Point(557, 3)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.ReadOnly = False
        Me.cmbCurrency.ReflectionControl = False
        Me.cmbCurrency.Size = New System.Drawing.Size(81, 21)
        Me.cmbCurrency.TabIndex = 96
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Location = New System.Drawing.Point(265, 5)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(100, 13)
        Me.lblHeading.TabIndex = 48
        Me.lblHeading.Text = "LC INDENT DETAILS"
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(14, 257)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(900, 200)
        Me.grd.TabIndex = 5
        '
        'frmLCIndentInformation
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(928, 467)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.lblHeading)
        Me.DoubleBuffered = True
        Me.Name = "frmLCIndentInformation"
        Me.Text = "LC Indent Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTotalIndentQty As Landevel.UI.XpTextBox2
    Friend WithEvents txtNameOfMaterials As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtProformaInvoiceNo As Landevel.UI.XpTextBox2
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIndentorName As Landevel.UI.XpTextBox2
    Friend WithEvents txtTotalIndentValue As Landevel.UI.XpTextBox2
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierName As Landevel.UI.XpTextBox2
    Friend WithEvents dtLCOpeningDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtProformaInvoiceDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotalQuantity As System.Windows.Forms.Label
    Friend WithEvents lblTotalValue As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbCurrency As Landevel.UI.XpLookUpComboBox
End Class
