Imports BELMEVEL.UI.Controls

Partial Public Class frmStockJournal

#Region " Dispose "

    ' Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(Disposing)
        RemoveHandler BELMEVEL.HotKeys.ChangeHotKeys, AddressOf Me.FeaturesChanged
    End Sub

#End Region

    Public WithEvents lbl_No As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents grd3 As GridExtensions.DataEntryGrid
    Public WithEvents grd1 As GridExtensions.DataEntryGrid
    Public WithEvents grd2 As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Godown As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Private WithEvents Cbo_GodownList As Landevel.UI.XpComboBox
    Public WithEvents lbl_VoucherClass As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents chkPostDated As Landevel.UI.XpCheckBox
    Private WithEvents Cbo_VoucherClass As Landevel.UI.XpComboBox
    Public WithEvents lbl_ReferenceNo As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents pnlEffectiveDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_Effectivedate As TallyDate
    Public WithEvents lbl_EffectiveDate As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As TallyDate
    Private WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents txt_ReferenceNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents pnlRefrenceNo As System.Windows.Forms.Panel
    Private WithEvents pnlNarration As System.Windows.Forms.Panel
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents pnlTop As BorderPanel
    Friend WithEvents pnlGrids As System.Windows.Forms.TableLayoutPanel
    Private WithEvents cmbProject1 As Landevel.UI.XpComboBox
    Private WithEvents lblProject1 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblProject2 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents cmbProject2 As Landevel.UI.XpComboBox
    Private WithEvents lbl_MfgMaterial As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

#Region " COMPONENT DESIGNER GENERATED CODE "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockJournal))
        Me.pnlTopMiddle = New System.Windows.Forms.Panel
        Me.pnlOptionalPostDated = New System.Windows.Forms.Panel
        Me.chkPostDated = New Landevel.UI.XpCheckBox
        Me.chkOptional = New Landevel.UI.XpCheckBox
        Me.Cbo_VoucherClass = New Landevel.UI.XpComboBox
        Me.lbl_ReferenceNo = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.txtVoucherNo = New Landevel.UI.XpTextBoxFilter
        Me.pnlVoucherDate = New System.Windows.Forms.Panel
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate
        Me.pnlRefrenceNo = New System.Windows.Forms.Panel
        Me.txt_ReferenceNo = New Landevel.UI.XpTextBoxFilter
        Me.lbl_EffectiveDate = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.pnlEffectiveDate = New System.Windows.Forms.Panel
        Me.DTP_Effectivedate = New BELMEVEL.UI.Controls.TallyDate
        Me.pnlNarration = New System.Windows.Forms.Panel
        Me.lbl_DayofWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.pnlTop = New BorderPanel
        Me.pnlGrids = New System.Windows.Forms.TableLayoutPanel
        Me.cmbProject1 = New Landevel.UI.XpComboBox
        Me.lblProject1 = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.lblProject2 = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.cmbProject2 = New Landevel.UI.XpComboBox
        Me.lbl_MfgMaterial = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_No = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.grd3 = New GridExtensions.DataEntryGrid
        Me.grd1 = New GridExtensions.DataEntryGrid
        Me.grd2 = New GridExtensions.DataEntryGrid
        Me.lbl_Godown = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.lbl_VoucherTypeName = New System.Windows.Forms.Label
        Me.Cbo_GodownList = New Landevel.UI.XpComboBox
        Me.lbl_VoucherClass = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.pnlTopMiddle.SuspendLayout()
        Me.pnlOptionalPostDated.SuspendLayout()
        Me.pnlVoucherDate.SuspendLayout()
        Me.pnlRefrenceNo.SuspendLayout()
        Me.pnlEffectiveDate.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlGrids.SuspendLayout()
        CType(Me.cmbProject1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblProject1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblProject2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProject2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl_VoucherClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTopMiddle
        '
        Me.pnlTopMiddle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlTopMiddle.Controls.Add(Me.pnlOptionalPostDated)
        Me.pnlTopMiddle.Controls.Add(Me.Cbo_VoucherClass)
        Me.pnlTopMiddle.Controls.Add(Me.lbl_ReferenceNo)
        Me.pnlTopMiddle.Controls.Add(Me.txtVoucherNo)
        Me.pnlTopMiddle.Controls.Add(Me.pnlVoucherDate)
        Me.pnlTopMiddle.Controls.Add(Me.pnlRefrenceNo)
        Me.pnlTopMiddle.Controls.Add(Me.pnlEffectiveDate)
        resources.ApplyResources(Me.pnlTopMiddle, "pnlTopMiddle")
        Me.pnlTopMiddle.Name = "pnlTopMiddle"
        Me.pnlTopMiddle.TabStop = True
        '
        'pnlOptionalPostDated
        '
        Me.pnlOptionalPostDated.BackColor = System.Drawing.Color.Transparent
        Me.pnlOptionalPostDated.Controls.Add(Me.chkPostDated)
        Me.pnlOptionalPostDated.Controls.Add(Me.chkOptional)
        resources.ApplyResources(Me.pnlOptionalPostDated, "pnlOptionalPostDated")
        Me.pnlOptionalPostDated.Name = "pnlOptionalPostDated"
        '
        'chkPostDated
        '
        Me.chkPostDated.AppearanceFont.ActiveCaptionText = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkPostDated.AppearanceFont.ControlText = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.chkPostDated, "chkPostDated")
        Me.chkPostDated.Border.Bottom.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkPostDated.Border.Left.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkPostDated.Border.Right.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkPostDated.Border.Top.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkPostDated.Checked = False
        Me.chkPostDated.ExtendMode = Syncfusion.Windows.Forms.ExtendMode.SystemWindows
        Me.chkPostDated.LimitToClient = False
        Me.chkPostDated.Name = "chkPostDated"
        Me.chkPostDated.TabStop = False
        '
        'chkOptional
        '
        Me.chkOptional.AppearanceFont.ActiveCaptionText = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkOptional.AppearanceFont.ControlText = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.chkOptional, "chkOptional")
        Me.chkOptional.Border.Bottom.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkOptional.Border.Left.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkOptional.Border.Right.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkOptional.Border.Top.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.chkOptional.Checked = False
        Me.chkOptional.ExtendMode = Syncfusion.Windows.Forms.ExtendMode.SystemWindows
        Me.chkOptional.LimitToClient = False
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.TabStop = False
        '
        'Cbo_VoucherClass
        '
        resources.ApplyResources(Me.Cbo_VoucherClass, "Cbo_VoucherClass")
        Me.Cbo_VoucherClass.Name = "Cbo_VoucherClass"
        '
        'lbl_ReferenceNo
        '
        Me.lbl_ReferenceNo.AutoDetect = True
        Me.lbl_ReferenceNo.AutoSize = True
        Me.lbl_ReferenceNo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ReferenceNo.ContinuesMarquee = True
        resources.ApplyResources(Me.lbl_ReferenceNo, "lbl_ReferenceNo")
        Me.lbl_ReferenceNo.EndEllipsis = True
        Me.lbl_ReferenceNo.Name = "lbl_ReferenceNo"
        Me.lbl_ReferenceNo.SingleLineAutoSize = True
        '
        'txtVoucherNo
        '
        resources.ApplyResources(Me.txtVoucherNo, "txtVoucherNo")
        Me.txtVoucherNo.Name = "txtVoucherNo"
        '
        'pnlVoucherDate
        '
        Me.pnlVoucherDate.BackColor = System.Drawing.Color.Transparent
        Me.pnlVoucherDate.Controls.Add(Me.DTP_VoucherDate)
        resources.ApplyResources(Me.pnlVoucherDate, "pnlVoucherDate")
        Me.pnlVoucherDate.Name = "pnlVoucherDate"
        '
        'DTP_VoucherDate
        '
        resources.ApplyResources(Me.DTP_VoucherDate, "DTP_VoucherDate")
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        '
        'pnlRefrenceNo
        '
        Me.pnlRefrenceNo.BackColor = System.Drawing.Color.Transparent
        Me.pnlRefrenceNo.Controls.Add(Me.txt_ReferenceNo)
        resources.ApplyResources(Me.pnlRefrenceNo, "pnlRefrenceNo")
        Me.pnlRefrenceNo.Name = "pnlRefrenceNo"
        '
        'txt_ReferenceNo
        '
        resources.ApplyResources(Me.txt_ReferenceNo, "txt_ReferenceNo")
        Me.txt_ReferenceNo.Name = "txt_ReferenceNo"
        '
        'lbl_EffectiveDate
        '
        resources.ApplyResources(Me.lbl_EffectiveDate, "lbl_EffectiveDate")
        Me.lbl_EffectiveDate.Name = "lbl_EffectiveDate"
        Me.lbl_EffectiveDate.SingleLineAutoSize = True
        '
        'pnlEffectiveDate
        '
        Me.pnlEffectiveDate.BackColor = System.Drawing.Color.Transparent
        Me.pnlEffectiveDate.Controls.Add(Me.DTP_Effectivedate)
        resources.ApplyResources(Me.pnlEffectiveDate, "pnlEffectiveDate")
        Me.pnlEffectiveDate.Name = "pnlEffectiveDate"
        '
        'DTP_Effectivedate
        '
        resources.ApplyResources(Me.DTP_Effectivedate, "DTP_Effectivedate")
        Me.DTP_Effectivedate.Name = "DTP_Effectivedate"
        '
        'pnlNarration
        '
        Me.pnlNarration.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        resources.ApplyResources(Me.pnlNarration, "pnlNarration")
        Me.pnlNarration.Name = "pnlNarration"
        Me.pnlNarration.TabStop = True
        '
        'lbl_DayofWeek
        '
        Me.lbl_DayofWeek.AutoDetect = True
        Me.lbl_DayofWeek.AutoSize = True
        Me.lbl_DayofWeek.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DayofWeek.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.lbl_DayofWeek, "lbl_DayofWeek")
        Me.lbl_DayofWeek.Name = "lbl_DayofWeek"
        Me.lbl_DayofWeek.SingleLineAutoSize = True
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.pnlGrids)
        resources.ApplyResources(Me.pnlTop, "pnlTop")
        Me.pnlTop.Name = "pnlTop"
        '
        'pnlGrids
        '
        resources.ApplyResources(Me.pnlGrids, "pnlGrids")
        Me.pnlGrids.Controls.Add(Me.cmbProject1, 0, 0)
        Me.pnlGrids.Controls.Add(Me.lblProject1, 0, 0)
        Me.pnlGrids.Controls.Add(Me.lblProject2, 1, 0)
        Me.pnlGrids.Controls.Add(Me.cmbProject2, 1, 0)
        Me.pnlGrids.Name = "pnlGrids"
        '
        'cmbProject1
        '
        resources.ApplyResources(Me.cmbProject1, "cmbProject1")
        Me.cmbProject1.Name = "cmbProject1"
        '
        'lblProject1
        '
        resources.ApplyResources(Me.lblProject1, "lblProject1")
        Me.lblProject1.BackColor = System.Drawing.Color.Transparent
        Me.lblProject1.Name = "lblProject1"
        Me.lblProject1.SingleLineAutoSize = True
        '
        'lblProject2
        '
        resources.ApplyResources(Me.lblProject2, "lblProject2")
        Me.lblProject2.BackColor = System.Drawing.Color.Transparent
        Me.lblProject2.Name = "lblProject2"
        Me.lblProject2.SingleLineAutoSize = True
        '
        'cmbProject2
        '
        resources.ApplyResources(Me.cmbProject2, "cmbProject2")
        Me.cmbProject2.Name = "cmbProject2"
        '
        'lbl_MfgMaterial
        '
        resources.ApplyResources(Me.lbl_MfgMaterial, "lbl_MfgMaterial")
        Me.lbl_MfgMaterial.Name = "lbl_MfgMaterial"
        '
        'lbl_No
        '
        Me.lbl_No.AutoDetect = True
        Me.lbl_No.AutoSize = True
        Me.lbl_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_No.ContinuesMarquee = True
        resources.ApplyResources(Me.lbl_No, "lbl_No")
        Me.lbl_No.BorderSides = System.Windows.Forms.Border3DSide.Left
        Me.lbl_No.EndEllipsis = True
        Me.lbl_No.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_No.Name = "lbl_No"
        Me.lbl_No.SingleLineAutoSize = True
        '
        'grd3
        '
        Me.grd3.AccessibleDescription = Nothing
        Me.grd3.AccessibleName = Nothing
        resources.ApplyResources(Me.grd3, "grd3")
        Me.grd3.BackgroundImage = Nothing
        Me.grd3.Font = Nothing
        Me.grd3.KeepTogether = False
        Me.grd3.Name = "grd3"
        Me.grd3.TabStop = False
        '
        'grd1
        '
        Me.grd1.AccessibleDescription = Nothing
        Me.grd1.AccessibleName = Nothing
        Me.grd1.AllowDrop = True
        Me.grd1.AllowMouseWheelScroll = False
        resources.ApplyResources(Me.grd1, "grd1")
        Me.grd1.BackgroundImage = Nothing
        Me.grd1.BorderSides = System.Windows.Forms.Border3DSide.Left
        Me.grd1.CommitDataModel = Nothing
        Me.grd1.DefaultCachedDataRows = 0
        Me.grd1.DefaultRecordRowCount = 1
        Me.grd1.Font = Nothing
        Me.grd1.GridThickness = GridExtensions.Thickness.Selection
        Me.grd1.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Black
        Me.grd1.IsGrandTotalEnabled = False
        Me.grd1.KeepTogether = False
        Me.grd1.Name = "grd1"
        Me.grd1.NotificationMessage = Nothing
        Me.grd1.NumberOfStaticTotalRows = 0
        Me.grd1.Properties.AllowMessageNotification = False
        Me.grd1.Properties.NumberOfLockCols = 0
        Me.grd1.Properties.LedgerCostCenterGrouped = False
        Me.grd1.Properties.UseItemBatchNo = GridExtensions.BatchOption.NONE
        Me.grd1.Rows.CaptionHeaderSpaceCount = 0
        Me.grd1.ShowHorizontalScrollbar = False
        Me.grd1.SpreadSheetCellToolTip = Me.ToolTip1
        Me.grd1.SpreadSheetCellToolTipEnabled = True
        Me.grd1.Table = Nothing
        Me.grd1.TabStop = False
        '
        'grd2
        '
        Me.grd2.AccessibleDescription = Nothing
        Me.grd2.AccessibleName = Nothing
        Me.grd2.AllowDrop = True
        resources.ApplyResources(Me.grd2, "grd2")
        Me.grd2.BackgroundImage = Nothing
        Me.grd2.BorderSides = System.Windows.Forms.Border3DSide.Left
        Me.grd2.DefaultCachedDataRows = 0
        Me.grd2.DefaultRecordRowCount = 1
        Me.grd2.Font = Nothing
        Me.grd2.GridThickness = GridExtensions.Thickness.Selection
        Me.grd2.IsGrandTotalEnabled = False
        Me.grd2.KeepTogether = False
        Me.grd2.Name = "grd2"
        Me.grd2.NotificationMessage = Nothing
        Me.grd2.NumberOfStaticTotalRows = 0
        Me.grd2.Properties.AllowMessageNotification = False
        Me.grd2.Properties.NumberOfLockCols = 0
        Me.grd2.Properties.LedgerCostCenterGrouped = False
        Me.grd2.Properties.UseItemBatchNo = GridExtensions.BatchOption.NONE
        Me.grd2.Rows.CaptionHeaderSpaceCount = 0
        Me.grd2.ShowHorizontalScrollbar = False
        Me.grd2.SpreadSheetCellToolTip = Me.ToolTip1
        Me.grd2.SpreadSheetCellToolTipEnabled = True
        Me.grd2.Table = Nothing
        Me.grd2.TabStop = False
        '
        'lbl_Godown
        '
        Me.lbl_Godown.AutoDetect = True
        Me.lbl_Godown.AutoSize = True
        Me.lbl_Godown.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Godown.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.lbl_Godown, "lbl_Godown")
        Me.lbl_Godown.Name = "lbl_Godown"
        Me.lbl_Godown.SingleLineAutoSize = True
        '
        'lbl_VoucherTypeName
        '
        Me.lbl_VoucherTypeName.BackColor = System.Drawing.Color.Transparent
        Me.lbl_VoucherTypeName.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.lbl_VoucherTypeName, "lbl_VoucherTypeName")
        Me.lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        '
        'Cbo_GodownList
        '
        resources.ApplyResources(Me.Cbo_GodownList, "Cbo_GodownList")
        Me.Cbo_GodownList.Name = "Cbo_GodownList"
        '
        'lbl_VoucherClass
        '
        Me.lbl_VoucherClass.AutoDetect = True
        Me.lbl_VoucherClass.AutoSize = True
        Me.lbl_VoucherClass.BackColor = System.Drawing.Color.Transparent
        Me.lbl_VoucherClass.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.lbl_VoucherClass, "lbl_VoucherClass")
        Me.lbl_VoucherClass.Name = "lbl_VoucherClass"
        Me.lbl_VoucherClass.SingleLineAutoSize = True
        '
        'frmStockJournal
        '
        resources.ApplyResources(Me, "$this")
        Me.pnlTop.Controls.Add(Me.lbl_VoucherClass)
        Me.pnlTop.Controls.Add(Me.pnlTopMiddle)
        Me.pnl_grdContainer.Controls.Add(Me.grd2)
        Me.pnl_grdContainer.Controls.Add(Me.grd3)
        Me.pnlTop.Controls.Add(Me.lbl_No)
        Me.pnl_grdContainer.Controls.Add(Me.grd1)
        Me.pnlTop.Controls.Add(Me.lbl_Godown)
        Me.pnlTop.Controls.Add(Me.Cbo_GodownList)
        Me.pnlTop.Controls.Add(Me.lbl_VoucherTypeName)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmStockJournal"
        Me.pnl_grdContainer.BringToFront()
        Me.pnlTopMiddle.ResumeLayout(False)
        Me.pnlOptionalPostDated.ResumeLayout(False)
        Me.pnlOptionalPostDated.PerformLayout()
        Me.pnlVoucherDate.ResumeLayout(False)
        Me.pnlRefrenceNo.ResumeLayout(False)
        Me.pnlEffectiveDate.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlGrids.ResumeLayout(False)
        Me.pnlGrids.PerformLayout()
        CType(Me.cmbProject1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblProject1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblProject2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProject2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl_VoucherClass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
