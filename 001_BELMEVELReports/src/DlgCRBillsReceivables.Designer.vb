Partial Class DlgCRBillsReceivables
    Inherits BaseDlgReportCustomize

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Erase BELMEVEL.Reports.ShareReports.arrBillReports
        Erase BELMEVEL.Reports.ShareReports.arrBRuleReports
        Erase BELMEVEL.Reports.ShareReports.arrInterestReports
        Erase BELMEVEL.Reports.ShareReports.arrOverDueReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableAgeReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableDueReports
        Erase BELMEVEL.Reports.ShareReports.arrReceivableOverDueReports
        Erase BELMEVEL.Reports.ShareReports.arrExchangeVarianceReports
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Public WithEvents chkQtyInfo As Landevel.UI.XpCheckBox
    Public WithEvents chkUseBillDate As Landevel.UI.XpCheckBox
    Public WithEvents chkOpenBal As Landevel.UI.XpCheckBox
    Public WithEvents chkFEBills As Landevel.UI.XpCheckBox
    Public WithEvents chkPostDatedTrans As Landevel.UI.XpCheckBox
    Public WithEvents Frame1 As Landevel.UI.XpGroupBox2
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAppearence As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboSorting As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents RdPendingBills As Landevel.UI.XpRadioButton
    Friend WithEvents RdOverdueBills As Landevel.UI.XpRadioButton
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents GroupBox1 As Landevel.UI.XpGroupBox2
    Private WithEvents chkAgeWise As Landevel.UI.XpCheckBox
    Public WithEvents chkAgingByBillDate As Landevel.UI.XpRadioButton
    Public WithEvents chkAgingByDueDate As Landevel.UI.XpRadioButton
    Friend WithEvents GroupBox2 As Landevel.UI.XpGroupBox2
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRBillsReceivables))
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.Frame1 = New Landevel.UI.XpGroupBox2()
        Me.chkDetailed = New Landevel.UI.XpCheckBox()
        Me.chkQtyInfo = New Landevel.UI.XpCheckBox()
        Me.chkUseBillDate = New Landevel.UI.XpCheckBox()
        Me.chkOpenBal = New Landevel.UI.XpCheckBox()
        Me.chkFEBills = New Landevel.UI.XpCheckBox()
        Me.chkPostDatedTrans = New Landevel.UI.XpCheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboAppearence = New BELMEVEL.UI.Controls.AutoCompleteCombo(Me.components)
        Me.cboSorting = New BELMEVEL.UI.Controls.AutoCompleteCombo(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboLedgerName = New BELMEVEL.UI.Controls.AutoCompleteCombo(Me.components)
        Me.RdPendingBills = New Landevel.UI.XpRadioButton()
        Me.RdOverdueBills = New Landevel.UI.XpRadioButton()
        Me.GroupBox1 = New Landevel.UI.XpGroupBox2()
        Me.chkAgeWise = New Landevel.UI.XpCheckBox()
        Me.chkAgingByBillDate = New Landevel.UI.XpRadioButton()
        Me.chkAgingByDueDate = New Landevel.UI.XpRadioButton()
        Me.GroupBox2 = New Landevel.UI.XpGroupBox2()
        Me.grd = New GridExtensions.DataEntryGrid(Me.components)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.cboAppearence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSorting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboLedgerName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlButtons
        '
        Me.PnlButtons.Location = New System.Drawing.Point(-8, 1140)
        Me.PnlButtons.Size = New System.Drawing.Size(0, 0)
        '
        'TabControlExt2
        '
        Me.TabControlExt2.AccessibleDescription = Nothing
        Me.TabControlExt2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlExt2, "TabControlExt2")
        Me.TabControlExt2.BackgroundImage = Nothing
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Font = Nothing
        Me.TabControlExt2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.ShowToolTips = True
        Me.TabControlExt2.TabLayoutType = Syncfusion.Windows.Forms.Tools.TabLayoutType.FixedWithNavigationBox
        '
        'TabPageExt1
        '
        Me.TabPageExt1.AccessibleDescription = Nothing
        Me.TabPageExt1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPageExt1, "TabPageExt1")
        Me.TabPageExt1.BackgroundImage = Nothing
        Me.TabPageExt1.Controls.Add(Me.Frame1)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.chkDetailed)
        Me.Frame1.Controls.Add(Me.chkQtyInfo)
        Me.Frame1.Controls.Add(Me.chkUseBillDate)
        Me.Frame1.Controls.Add(Me.chkOpenBal)
        Me.Frame1.Controls.Add(Me.chkFEBills)
        Me.Frame1.Controls.Add(Me.chkPostDatedTrans)
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.Name = "Frame1"
        Me.Frame1.ShowShadow = False
        Me.Frame1.TabStop = False
        '
        'chkDetailed
        '
        resources.ApplyResources(Me.chkDetailed, "chkDetailed")
        Me.chkDetailed.Name = "chkDetailed"
        '
        'chkQtyInfo
        '
        resources.ApplyResources(Me.chkQtyInfo, "chkQtyInfo")
        Me.chkQtyInfo.Name = "chkQtyInfo"
        '
        'chkUseBillDate
        '
        resources.ApplyResources(Me.chkUseBillDate, "chkUseBillDate")
        Me.chkUseBillDate.Name = "chkUseBillDate"
        '
        'chkOpenBal
        '
        resources.ApplyResources(Me.chkOpenBal, "chkOpenBal")
        Me.chkOpenBal.Name = "chkOpenBal"
        '
        'chkFEBills
        '
        resources.ApplyResources(Me.chkFEBills, "chkFEBills")
        Me.chkFEBills.Name = "chkFEBills"
        '
        'chkPostDatedTrans
        '
        resources.ApplyResources(Me.chkPostDatedTrans, "chkPostDatedTrans")
        Me.chkPostDatedTrans.Name = "chkPostDatedTrans"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cboAppearence
        '
        Me.cboAppearence.AutoCompleteString = Nothing
        Me.cboAppearence.Break = False
        Me.cboAppearence.CaseSensitive = False
        Me.cboAppearence.DroppedDown = False
        Me.cboAppearence.Items.AddRange(New Object() {resources.GetString("cboAppearence.Items"), resources.GetString("cboAppearence.Items1"), resources.GetString("cboAppearence.Items2")})
        resources.ApplyResources(Me.cboAppearence, "cboAppearence")
        Me.cboAppearence.Name = "cboAppearence"
        '
        'cboSorting
        '
        Me.cboSorting.AutoCompleteString = Nothing
        Me.cboSorting.Break = False
        Me.cboSorting.CaseSensitive = False
        Me.cboSorting.DroppedDown = False
        resources.ApplyResources(Me.cboSorting, "cboSorting")
        Me.cboSorting.Name = "cboSorting"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'CboLedgerName
        '
        Me.CboLedgerName.AutoCompleteString = Nothing
        Me.CboLedgerName.Break = False
        Me.CboLedgerName.CaseSensitive = False
        Me.CboLedgerName.DroppedDown = False
        resources.ApplyResources(Me.CboLedgerName, "CboLedgerName")
        Me.CboLedgerName.Name = "CboLedgerName"
        '
        'RdPendingBills
        '
        resources.ApplyResources(Me.RdPendingBills, "RdPendingBills")
        Me.RdPendingBills.Name = "RdPendingBills"
        '
        'RdOverdueBills
        '
        resources.ApplyResources(Me.RdOverdueBills, "RdOverdueBills")
        Me.RdOverdueBills.Checked = True
        Me.RdOverdueBills.Name = "RdOverdueBills"
        Me.RdOverdueBills.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAgeWise)
        Me.GroupBox1.Controls.Add(Me.chkAgingByBillDate)
        Me.GroupBox1.Controls.Add(Me.chkAgingByDueDate)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.ShowShadow = False
        Me.GroupBox1.TabStop = False
        '
        'chkAgeWise
        '
        resources.ApplyResources(Me.chkAgeWise, "chkAgeWise")
        Me.chkAgeWise.Name = "chkAgeWise"
        '
        'chkAgingByBillDate
        '
        resources.ApplyResources(Me.chkAgingByBillDate, "chkAgingByBillDate")
        Me.chkAgingByBillDate.Name = "chkAgingByBillDate"
        '
        'chkAgingByDueDate
        '
        resources.ApplyResources(Me.chkAgingByDueDate, "chkAgingByDueDate")
        Me.chkAgingByDueDate.Name = "chkAgingByDueDate"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RdPendingBills)
        Me.GroupBox2.Controls.Add(Me.RdOverdueBills)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.ShowShadow = False
        Me.GroupBox2.TabStop = False
        '
        'grd
        '
        Me.grd.ArtNo = False
        Me.grd.DrCr = False
        resources.ApplyResources(Me.grd, "grd")
        Me.grd.Name = "grd"
        Me.grd.Qty = False
        Me.grd.Uom = False
        '
        'DlgCRBillsReceivables
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.CboLedgerName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboSorting)
        Me.Controls.Add(Me.cboAppearence)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Font = Nothing
        Me.Name = "DlgCRBillsReceivables"
        Me.Controls.SetChildIndex(Me.BaseTabControl, 0)
        Me.Controls.SetChildIndex(Me.PnlButtons, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.cboAppearence, 0)
        Me.Controls.SetChildIndex(Me.cboSorting, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.CboLedgerName, 0)
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        Me.Controls.SetChildIndex(Me.grd, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.cboAppearence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSorting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboLedgerName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
