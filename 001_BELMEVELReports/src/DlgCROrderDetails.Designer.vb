Partial Class DlgCROrderDetails
    Inherits BaseDlgReportCustomize

#Region ""
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Private WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv

    Private WithEvents cboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents cboStockItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblLedgerName As System.Windows.Forms.Label
    Private WithEvents lblItemName As System.Windows.Forms.Label
    Private WithEvents chkBatchLocationDetails As Landevel.UI.XpCheckBox
    Private WithEvents chkGoodsRecdButOrdNotSent As Landevel.UI.XpCheckBox
    Private WithEvents chkClearedPurOrders As Landevel.UI.XpCheckBox
    Private WithEvents chkGoodDelButOrdNotRcd As Landevel.UI.XpCheckBox
    Private WithEvents chkOutStandingPurOrders As Landevel.UI.XpCheckBox
    Private WithEvents chkClearedSalesOrders As Landevel.UI.XpCheckBox
    Private WithEvents chkDetailedView As Landevel.UI.XpCheckBox
    Private WithEvents chkOutStandingSalesOrder As Landevel.UI.XpCheckBox
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
#End Region

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTo.SetBounds(160, 32, 128, 21)
        Me.TabPageExt1.Controls.Add(Me.dtpTo)
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFrom.SetBounds(24, 32, 128, 21)
        Me.TabPageExt1.Controls.Add(Me.dtpFrom)
        Me.cboLedgerName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboStockItem = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblLedgerName = New System.Windows.Forms.Label()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.chkBatchLocationDetails = New Landevel.UI.XpCheckBox()
        Me.chkGoodsRecdButOrdNotSent = New Landevel.UI.XpCheckBox()
        Me.chkClearedPurOrders = New Landevel.UI.XpCheckBox()
        Me.chkGoodDelButOrdNotRcd = New Landevel.UI.XpCheckBox()
        Me.chkOutStandingPurOrders = New Landevel.UI.XpCheckBox()
        Me.chkClearedSalesOrders = New Landevel.UI.XpCheckBox()
        Me.chkDetailedView = New Landevel.UI.XpCheckBox()
        Me.chkOutStandingSalesOrder = New Landevel.UI.XpCheckBox()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabControlExt2.ImageList = Nothing
        Me.TabControlExt2.Location = New System.Drawing.Point(8, 184)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.PropertiesDialogBox = True
        Me.TabControlExt2.Size = New System.Drawing.Size(304, 240)
        Me.TabControlExt2.TabCornerBorderSkinPainter = Nothing
        Me.TabControlExt2.TabIndex = 5
        Me.TabControlExt2.TabListButtonToolTip = Nothing
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.cboLedgerName)
        Me.TabPageExt1.Controls.Add(Me.cboStockItem)
        Me.TabPageExt1.Controls.Add(Me.lblLedgerName)
        Me.TabPageExt1.Controls.Add(Me.lblItemName)
        Me.TabPageExt1.Controls.Add(Me.chkBatchLocationDetails)
        Me.TabPageExt1.Controls.Add(Me.chkGoodsRecdButOrdNotSent)
        Me.TabPageExt1.Controls.Add(Me.chkClearedPurOrders)
        Me.TabPageExt1.Controls.Add(Me.chkGoodDelButOrdNotRcd)
        Me.TabPageExt1.Controls.Add(Me.chkOutStandingPurOrders)
        Me.TabPageExt1.Controls.Add(Me.chkClearedSalesOrders)
        Me.TabPageExt1.Controls.Add(Me.chkDetailedView)
        Me.TabPageExt1.Controls.Add(Me.chkOutStandingSalesOrder)
        Me.TabPageExt1.Location = New System.Drawing.Point(4, 26)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(296, 178)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Options ..."
        '
        'cboLedgerName
        '
        Me.cboLedgerName.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cboLedgerName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboLedgerName.Location = New System.Drawing.Point(24, 8)
        Me.cboLedgerName.Name = "cboLedgerName"
        Me.cboLedgerName.Size = New System.Drawing.Size(264, 21)
        Me.cboLedgerName.TabIndex = 9
        '
        'cboStockItem
        '
        Me.cboStockItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cboStockItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboStockItem.Location = New System.Drawing.Point(24, 56)
        Me.cboStockItem.Name = "cboStockItem"
        Me.cboStockItem.Size = New System.Drawing.Size(264, 21)
        Me.cboStockItem.TabIndex = 8
        '
        'lblLedgerName
        '
        Me.lblLedgerName.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblLedgerName.Location = New System.Drawing.Point(8, 8)
        Me.lblLedgerName.Name = "lblLedgerName"
        Me.lblLedgerName.Size = New System.Drawing.Size(16, 16)
        Me.lblLedgerName.TabIndex = 11
        Me.lblLedgerName.Text = "Ledger:"
        '
        'lblItemName
        '
        Me.lblItemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblItemName.Location = New System.Drawing.Point(8, 56)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(16, 16)
        Me.lblItemName.TabIndex = 10
        Me.lblItemName.Text = "Item:"
        '
        'chkBatchLocationDetails
        '
        Me.chkBatchLocationDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkBatchLocationDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBatchLocationDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkBatchLocationDetails.Location = New System.Drawing.Point(8, 96)
        Me.chkBatchLocationDetails.Name = "chkBatchLocationDetails"
        Me.chkBatchLocationDetails.Size = New System.Drawing.Size(256, 16)
        Me.chkBatchLocationDetails.TabIndex = 7
        Me.chkBatchLocationDetails.Text = " Batch / Location details..."
        '
        'chkGoodsRecdButOrdNotSent
        '
        Me.chkGoodsRecdButOrdNotSent.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkGoodsRecdButOrdNotSent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkGoodsRecdButOrdNotSent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkGoodsRecdButOrdNotSent.Location = New System.Drawing.Point(8, 112)
        Me.chkGoodsRecdButOrdNotSent.Name = "chkGoodsRecdButOrdNotSent"
        Me.chkGoodsRecdButOrdNotSent.Size = New System.Drawing.Size(248, 16)
        Me.chkGoodsRecdButOrdNotSent.TabIndex = 2
        Me.chkGoodsRecdButOrdNotSent.Text = " Goods Received but Order not Sent"
        '
        'chkClearedPurOrders
        '
        Me.chkClearedPurOrders.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkClearedPurOrders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClearedPurOrders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkClearedPurOrders.Location = New System.Drawing.Point(8, 128)
        Me.chkClearedPurOrders.Name = "chkClearedPurOrders"
        Me.chkClearedPurOrders.Size = New System.Drawing.Size(224, 16)
        Me.chkClearedPurOrders.TabIndex = 3
        Me.chkClearedPurOrders.Text = " Cleared Purchase Orders"
        '
        'chkGoodDelButOrdNotRcd
        '
        Me.chkGoodDelButOrdNotRcd.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkGoodDelButOrdNotRcd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkGoodDelButOrdNotRcd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkGoodDelButOrdNotRcd.Location = New System.Drawing.Point(8, 144)
        Me.chkGoodDelButOrdNotRcd.Name = "chkGoodDelButOrdNotRcd"
        Me.chkGoodDelButOrdNotRcd.Size = New System.Drawing.Size(264, 16)
        Me.chkGoodDelButOrdNotRcd.TabIndex = 4
        Me.chkGoodDelButOrdNotRcd.Text = " Goods Delivered but Order not Received"
        '
        'chkOutStandingPurOrders
        '
        Me.chkOutStandingPurOrders.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkOutStandingPurOrders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkOutStandingPurOrders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkOutStandingPurOrders.Location = New System.Drawing.Point(8, 160)
        Me.chkOutStandingPurOrders.Name = "chkOutStandingPurOrders"
        Me.chkOutStandingPurOrders.Size = New System.Drawing.Size(232, 16)
        Me.chkOutStandingPurOrders.TabIndex = 5
        Me.chkOutStandingPurOrders.Text = " OutStanding Purchase Orders"
        '
        'chkClearedSalesOrders
        '
        Me.chkClearedSalesOrders.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkClearedSalesOrders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClearedSalesOrders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkClearedSalesOrders.Location = New System.Drawing.Point(8, 176)
        Me.chkClearedSalesOrders.Name = "chkClearedSalesOrders"
        Me.chkClearedSalesOrders.Size = New System.Drawing.Size(232, 16)
        Me.chkClearedSalesOrders.TabIndex = 6
        Me.chkClearedSalesOrders.Text = " Cleared Sales Orders"
        '
        'chkDetailedView
        '
        Me.chkDetailedView.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkDetailedView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkDetailedView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDetailedView.Location = New System.Drawing.Point(8, 80)
        Me.chkDetailedView.Name = "chkDetailedView"
        Me.chkDetailedView.Size = New System.Drawing.Size(256, 16)
        Me.chkDetailedView.TabIndex = 1
        Me.chkDetailedView.Text = " Detailed view"
        '
        'chkOutStandingSalesOrder
        '
        Me.chkOutStandingSalesOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkOutStandingSalesOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkOutStandingSalesOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkOutStandingSalesOrder.Location = New System.Drawing.Point(8, 192)
        Me.chkOutStandingSalesOrder.Name = "chkOutStandingSalesOrder"
        Me.chkOutStandingSalesOrder.Size = New System.Drawing.Size(216, 16)
        Me.chkOutStandingSalesOrder.TabIndex = 8
        Me.chkOutStandingSalesOrder.Text = " Outstanding Sales Orders"
        '
        'DlgCROrderDetails
        '
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCROrderDetails"
        Me.OBJ_ID = Nothing
        Me.SCREEN_NAME = Nothing
        Me.Text = "Order Details Report Parameters..."
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region ""

    '' Created the dispose method to dispose the variable
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

        If disposing Then
            If Not Me.TabControlExt2 Is Nothing Then
                Me.TabControlExt2.Dispose()
                Me.TabControlExt2 = Nothing
            End If

            If Not Me.TabPageExt1 Is Nothing Then
                Me.TabPageExt1.Dispose()
                Me.TabPageExt1 = Nothing
            End If

            If Not Me.cboLedgerName Is Nothing Then
                Me.cboLedgerName.Dispose()
                Me.cboLedgerName = Nothing
            End If

            If Not Me.cboStockItem Is Nothing Then
                Me.cboStockItem.Dispose()
                Me.cboStockItem = Nothing
            End If

            If Not Me.lblLedgerName Is Nothing Then
                Me.lblLedgerName.Dispose()
                Me.lblLedgerName = Nothing
            End If

            If Not Me.lblItemName Is Nothing Then
                Me.lblItemName.Dispose()
                Me.lblItemName = Nothing
            End If

            If Not Me.chkBatchLocationDetails Is Nothing Then
                Me.chkBatchLocationDetails.Dispose()
                Me.chkBatchLocationDetails = Nothing
            End If

            If Not Me.chkGoodsRecdButOrdNotSent Is Nothing Then
                Me.chkGoodsRecdButOrdNotSent.Dispose()
                Me.chkGoodsRecdButOrdNotSent = Nothing
            End If

            If Not Me.chkClearedPurOrders Is Nothing Then
                Me.chkClearedPurOrders.Dispose()
                Me.chkClearedPurOrders = Nothing
            End If

            If Not Me.chkGoodDelButOrdNotRcd Is Nothing Then
                Me.chkGoodDelButOrdNotRcd.Dispose()
                Me.chkGoodDelButOrdNotRcd = Nothing
            End If

            If Not Me.chkOutStandingPurOrders Is Nothing Then
                Me.chkOutStandingPurOrders.Dispose()
                Me.chkOutStandingPurOrders = Nothing
            End If

            If Not Me.chkClearedSalesOrders Is Nothing Then
                Me.chkClearedSalesOrders.Dispose()
                Me.chkClearedSalesOrders = Nothing
            End If

            If Not Me.chkDetailedView Is Nothing Then
                Me.chkDetailedView.Dispose()
                Me.chkDetailedView = Nothing
            End If

            If Not Me.chkOutStandingSalesOrder Is Nothing Then
                Me.chkOutStandingSalesOrder.Dispose()
                Me.chkOutStandingSalesOrder = Nothing
            End If
        End If
    End Sub

#End Region

End Class
