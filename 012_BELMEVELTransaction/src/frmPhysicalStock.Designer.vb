Partial Class frmPhysicalStock
    Inherits BELMEVEL.Transaction.frmVoucherBase

    Private components As System.ComponentModel.IContainer

    Public WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Public WithEvents txt_Narration As Landevel.UI.XpTextBoxFilter
    Private WithEvents pnlTop As BorderPanel
    Private WithEvents pnlNarration As BorderPanel
    Friend WithEvents pnlEffectiveDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_Effectivedate As BELMEVEL.UI.Controls.TallyDate
    Friend WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Friend WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkPostDated As Landevel.UI.XpCheckBox
    Friend WithEvents lbl_MfgMaterial As System.Windows.Forms.Label
    Private WithEvents lbl_No As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_Narration As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_EffectiveDate As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhysicalStock))
        Me.txtVoucherNo = New Landevel.UI.XpTextBoxFilter()
        Me.lbl_VoucherTypeName = New System.Windows.Forms.Label()
        Me.txt_Narration = New Landevel.UI.XpTextBoxFilter()
        Me.pnlTop = New BorderPanel()
        Me.pnlNarration = New BorderPanel()
        Me.pnlEffectiveDate = New System.Windows.Forms.Panel()
        Me.lbl_EffectiveDate = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.DTP_Effectivedate = New BELMEVEL.UI.Controls.TallyDate()
        Me.lbl_DayofWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.pnlVoucherDate = New System.Windows.Forms.Panel()
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate()
        Me.pnlTopMiddle = New System.Windows.Forms.Panel()
        Me.pnlOptionalPostDated = New System.Windows.Forms.Panel()
        Me.chkOptional = New Landevel.UI.XpCheckBox()
        Me.chkPostDated = New Landevel.UI.XpCheckBox()
        Me.lbl_MfgMaterial = New System.Windows.Forms.Label()
        Me.lbl_No = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.lbl_Narration = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnl_grdContainer.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlNarration.SuspendLayout()
        Me.pnlEffectiveDate.SuspendLayout()
        Me.pnlVoucherDate.SuspendLayout()
        Me.pnlTopMiddle.SuspendLayout()
        Me.SuspendLayout()
        resources.ApplyResources(Me.pnl_grdContainer, "pnl_grdContainer")
        '
        'lbl_Show_printSetup
        '
        resources.ApplyResources(Me.lbl_Show_printSetup, "lbl_Show_printSetup")
        '
        'pnl_Dtls
        '
        resources.ApplyResources(Me.pnl_Dtls, "pnl_Dtls")
        '
        'pnl_GridTop
        '
        resources.ApplyResources(Me.pnl_GridTop, "pnl_GridTop")
        '
        'pnl_Bottom
        '
        resources.ApplyResources(Me.pnl_Bottom, "pnl_Bottom")
        '
        'pnlPort
        '
        resources.ApplyResources(Me.pnlPort, "pnlPort")
        '
        'txtVoucherNo
        '
        resources.ApplyResources(Me.txtVoucherNo, "txtVoucherNo")
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.Text = "0001"
        Me.txtVoucherNo.UseDefaultValidation = False
        '
        'lbl_VoucherTypeName
        '
        resources.ApplyResources(Me.lbl_VoucherTypeName, "lbl_VoucherTypeName")
        Me.lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        '
        'txt_Narration
        '
        resources.ApplyResources(Me.txt_Narration, "txt_Narration")
        Me.txt_Narration.Name = "txt_Narration"
        Me.txt_Narration.UseDefaultValidation = False
        '
        'pnlTop
        '
        Me.pnlTop.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.pnlTop.Controls.Add(Me.lbl_VoucherTypeName)
        Me.pnlTop.Controls.Add(Me.pnlVoucherDate)
        Me.pnlTop.Controls.Add(Me.pnlTopMiddle)
        Me.pnlTop.Controls.Add(Me.pnlEffectiveDate)
        resources.ApplyResources(Me.pnlTop, "pnlTop")
        Me.pnlTop.Name = "pnlTop"
        '
        'pnlNarration
        '
        Me.pnlNarration.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.pnlNarration.Controls.Add(Me.txt_Narration)
        Me.pnlNarration.Controls.Add(Me.lbl_Narration)
        resources.ApplyResources(Me.pnlNarration, "pnlNarration")
        Me.pnlNarration.Name = "pnlNarration"
        '
        'pnlEffectiveDate
        '
        Me.pnlEffectiveDate.Controls.Add(Me.lbl_EffectiveDate)
        Me.pnlEffectiveDate.Controls.Add(Me.DTP_Effectivedate)
        Me.pnlEffectiveDate.Controls.Add(Me.lbl_DayofWeek)
        resources.ApplyResources(Me.pnlEffectiveDate, "pnlEffectiveDate")
        Me.pnlEffectiveDate.Name = "pnlEffectiveDate"
        '
        'lbl_EffectiveDate
        '
        resources.ApplyResources(Me.lbl_EffectiveDate, "lbl_EffectiveDate")
        Me.lbl_EffectiveDate.BackColor = System.Drawing.Color.Transparent
        Me.lbl_EffectiveDate.Name = "lbl_EffectiveDate"
        '
        'DTP_Effectivedate
        '
        Me.DTP_Effectivedate.CentsSeparator = "."c
        Me.DTP_Effectivedate.DateSeparator = "-"
        Me.DTP_Effectivedate.DayName = ""
        Me.DTP_Effectivedate.DayNumber = 0
        resources.ApplyResources(Me.DTP_Effectivedate, "DTP_Effectivedate")
        Me.DTP_Effectivedate.IsVoucherTypeBaseDateFormat = False
        Me.DTP_Effectivedate.MonthName = ""
        Me.DTP_Effectivedate.MonthNo = 0
        Me.DTP_Effectivedate.Name = "DTP_Effectivedate"
        Me.DTP_Effectivedate.SetDateFormat = BELMEVEL.UI.Controls.enumDateFormatType.DD_MM_YYYY
        Me.DTP_Effectivedate.ShowToolTips = False
        Me.DTP_Effectivedate.VoucherDate = New Date(CType(0, Long))
        Me.DTP_Effectivedate.YearOfDate = 0
        '
        'lbl_DayofWeek
        '
        resources.ApplyResources(Me.lbl_DayofWeek, "lbl_DayofWeek")
        Me.lbl_DayofWeek.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DayofWeek.Name = "lbl_DayofWeek"
        '
        'pnlVoucherDate
        '
        Me.pnlVoucherDate.Controls.Add(Me.DTP_VoucherDate)
        resources.ApplyResources(Me.pnlVoucherDate, "pnlVoucherDate")
        Me.pnlVoucherDate.Name = "pnlVoucherDate"
        '
        'DTP_VoucherDate
        '
        Me.DTP_VoucherDate.CentsSeparator = "."c
        Me.DTP_VoucherDate.DateSeparator = "-"
        Me.DTP_VoucherDate.DayName = ""
        Me.DTP_VoucherDate.DayNumber = 0
        resources.ApplyResources(Me.DTP_VoucherDate, "DTP_VoucherDate")
        Me.DTP_VoucherDate.IsVoucherTypeBaseDateFormat = False
        Me.DTP_VoucherDate.MonthName = ""
        Me.DTP_VoucherDate.MonthNo = 0
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        Me.DTP_VoucherDate.SetDateFormat = BELMEVEL.UI.Controls.enumDateFormatType.DD_MM_YYYY
        Me.DTP_VoucherDate.ShowToolTips = False
        Me.DTP_VoucherDate.VoucherDate = New Date(CType(0, Long))
        Me.DTP_VoucherDate.YearOfDate = 0
        '
        'pnlTopMiddle
        '
        Me.pnlTopMiddle.Controls.Add(Me.lbl_No)
        Me.pnlTopMiddle.Controls.Add(Me.txtVoucherNo)
        Me.pnlTopMiddle.Controls.Add(Me.pnlOptionalPostDated)
        Me.pnlTopMiddle.Controls.Add(Me.lbl_MfgMaterial)
        resources.ApplyResources(Me.pnlTopMiddle, "pnlTopMiddle")
        Me.pnlTopMiddle.Name = "pnlTopMiddle"
        '
        'pnlOptionalPostDated
        '
        Me.pnlOptionalPostDated.Controls.Add(Me.chkOptional)
        Me.pnlOptionalPostDated.Controls.Add(Me.chkPostDated)
        resources.ApplyResources(Me.pnlOptionalPostDated, "pnlOptionalPostDated")
        Me.pnlOptionalPostDated.Name = "pnlOptionalPostDated"
        '
        'chkOptional
        '
        resources.ApplyResources(Me.chkOptional, "chkOptional")
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkOptional.UseDefaultValidation = False
        '
        'chkPostDated
        '
        resources.ApplyResources(Me.chkPostDated, "chkPostDated")
        Me.chkPostDated.Name = "chkPostDated"
        Me.chkPostDated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkPostDated.UseDefaultValidation = False
        '
        'lbl_MfgMaterial
        '
        resources.ApplyResources(Me.lbl_MfgMaterial, "lbl_MfgMaterial")
        Me.lbl_MfgMaterial.ForeColor = System.Drawing.Color.Black
        Me.lbl_MfgMaterial.Name = "lbl_MfgMaterial"
        '
        'lbl_No
        '
        resources.ApplyResources(Me.lbl_No, "lbl_No")
        Me.lbl_No.BackColor = System.Drawing.Color.Transparent
        Me.lbl_No.Name = "lbl_No"
        '
        'lbl_Narration
        '
        resources.ApplyResources(Me.lbl_Narration, "lbl_Narration")
        Me.lbl_Narration.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Narration.Name = "lbl_Narration"
        '
        'frmPhysicalStock
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlNarration)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmPhysicalStock"
        Me.TabIndex = 0
        Me.Controls.SetChildIndex(Me.pnlNarration, 0)
        Me.Controls.SetChildIndex(Me.pnlTop, 0)
        Me.pnl_grdContainer.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlNarration.ResumeLayout(False)
        Me.pnlEffectiveDate.ResumeLayout(False)
        Me.pnlVoucherDate.ResumeLayout(False)
        Me.pnlTopMiddle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
